' Draws the cross-section held in entry Tram of ClasseTrams onto a form. For K1 values 1 to 5 it
' draws an outline with DrawLine or DrawEllipse, then fills the same shape with a translucent
' brush. The branch on Seccio.K1 decides which K fields give the widths and heights. Each vertex
' is written in section units, with x from 0 to K2 and y from 0 to K3 (0 to K2 for the circle),
' and goes through TransformarXenXprima and TransformarYenYprima with a window built so both axes
' share one scale. The flags m_FormulariPrincipalActivat and m_FormulariTendonsActivat pick the
' target form, pen colour and fill alpha, so they must be set before the call.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Drawing.Drawing2D
Partial Module MdlGrafics

    ''' <summary>
    ''' MargeEsquerra is the fraction of the x window, from its left edge, where the 5 % wide band
    ''' holding the section starts; with 0.4 the section is centred between 0.40 and 0.45 of the
    ''' window. Tram is passed unchanged to EntrarDinsDelComponentDeLaColeccio each time the section
    ''' is read. Nothing is returned; the only result is what is painted.
    ''' </summary>
    Public Sub DibuixarSeccions(ByVal ClasseTrams As ClasseTram.CColTram, ByVal Tram As Integer, ByVal MargeEsquerra As Double)

        ' alt and ample both end up holding the larger of the form's width and height, and are
        ' passed as the pixel extent to the y and x transforms.
        Dim alt As Double
        Dim ample As Double
        Dim altH As Double
        Dim amplH As Double
        ' This Graphics targets FrmPrincipal. It is replaced at the first check below when either
        ' form flag is set, and whichever one is in use at the end is released by
        ' AlliberarObjecte(x).
        Dim x As Graphics = FrmPrincipal.CreateGraphics
        Dim lapiz As Pen
        Dim lapiz2 As Pen
        Dim marx As Double
        Dim mary As Double
        Dim marxmax As Double
        Dim marymax As Double
        Dim ampPXlessim As Double
        Dim altPXlessim As Double
        Dim mar_esq As Double
        Dim mar_sup As Double
        Dim proporcio As Double
        Dim marxetallada As Double
        Dim maryetallada As Double
        Dim maryetallada2 As Double
        Dim alambxetallada As Double
        Dim xvertical As Double
        Dim xvertical2 As Double
        Dim yvertical1 As Double
        Dim yvertical2 As Double
        Dim BXE As Double
        Dim BYE As Double
        Dim C1 As Double
        Dim C2 As Double
        Dim C2X As Double
        Dim C2Y As Double
        Dim AUXX As Double
        Dim AUXY As Double
        Dim DXE As Double
        Dim DYE As Double
        Dim HIJO As GraphicsPath
        Dim colorSeccio As Color
        Dim puntA As PointF
        Dim puntB As PointF
        Dim puntC As PointF
        Dim puntD As PointF
        Dim areaPerOmplir As Region
        Dim barra As SolidBrush
        Dim BXGOtancats As Double
        Dim BYGOtancats As Double
        Dim H1gotancats As Double
        Dim H2gotancats As Double
        Dim HIJOgotancats As GraphicsPath
        Dim colorgotancats As Color
        Dim puntAgotancats As PointF
        Dim puntBgotancats As PointF
        Dim puntCgotancats As PointF
        Dim puntDgotancats As PointF
        Dim puntEgotancats As PointF
        Dim puntFgotancats As PointF
        Dim puntGgotancats As PointF
        Dim puntHgotancats As PointF
        Dim areaPerOmplirgotancats As Region
        Dim barragotancats As SolidBrush
        Dim BXsuper As Double
        Dim BYsuper As Double
        Dim XM1super As Double
        Dim XP2super As Double
        Dim XM2super As Double
        Dim XM4super As Double
        Dim HIJOsupers As GraphicsPath
        Dim colorsupers As Color
        Dim puntAsuper As PointF
        Dim puntBsuper As PointF
        Dim puntCsuper As PointF
        Dim puntDsuper As PointF
        Dim puntEsuper As PointF
        Dim puntFsuper As PointF
        Dim puntGsuper As PointF
        Dim puntHsuper As PointF
        Dim puntIsuper As PointF
        Dim puntJsuper As PointF
        Dim puntKsuper As PointF
        Dim puntLsuper As PointF
        Dim areaPerOmplirsuper As Region
        Dim barrasuper As SolidBrush
        Dim BXpi As Double
        Dim BYpi As Double
        Dim XM1pi As Double
        Dim XP2pi As Double
        Dim XM2pi As Double
        Dim XM3pi As Double
        Dim HIJOpi As GraphicsPath
        Dim colorpi As Color
        Dim puntApi As PointF
        Dim puntBpi As PointF
        Dim puntCpi As PointF
        Dim puntDpi As PointF
        Dim puntEpi As PointF
        Dim puntFpi As PointF
        Dim puntGpi As PointF
        Dim puntHpi As PointF
        Dim puntIpi As PointF
        Dim puntJpi As PointF
        Dim puntKpi As PointF
        Dim puntLpi As PointF
        Dim areaPerOmplirpi As Region
        Dim barrapi As SolidBrush
        Dim BT As Double
        Dim coloronze As Color
        Dim barraonze As SolidBrush

        ' The surface follows the flags: FrmPrincipal when the main flag is set, otherwise
        ' FrmTendons when the tendons flag is set. With neither flag set, the Graphics from the
        ' declaration stays. CreateGraphics paints straight onto the form, so the form does not
        ' redraw this picture itself when it repaints.
        If m_FormulariPrincipalActivat Then
            x.Dispose()
            x = FrmPrincipal.CreateGraphics
        ElseIf m_FormulariTendonsActivat Then
            x.Dispose()
            x = FrmTendons.CreateGraphics
        End If

        With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio

            ' altH and amplH are the overall x and y extents used only for scaling. They are K2 by
            ' K3 for K1 from 1 to 4, a K2 by K2 square for 5, and a fixed 30 by 30 for 6. For any
            ' other K1 both stay 0, proporcio becomes 0/0 = NaN, no comparison below is true, and
            ' no drawing branch runs.
            If .K1 = 1 Or .K1 = 2 Or .K1 = 3 Or .K1 = 4 Then

                altH = .K2
                amplH = .K3

            ElseIf .K1 = 5 Then

                altH = .K2
                amplH = .K2

            ElseIf .K1 = 6 Then

                altH = 30
                amplH = 30

            End If

        End With

        ' Obtenemos fondo
        ample = FrmPrincipal.Size.Width
        alt = FrmPrincipal.Size.Height

        ' Setting both to the larger side passes the same extent to the x and y transforms; an 800
        ' by 600 form gives ample = alt = 800.
        If ample < alt Then
            ample = alt
        ElseIf ample > alt Then
            alt = ample
        Else
        End If

        ' Defino APA con márgenes incluidos respecto el área total
        ampPXlessim = 0.89
        ' ampPXlessim (0.89) is where the section band starts in the y window, and altPXlessim
        ' (0.05) is the band's width in the x window. mar_sup (0.05) is the band's height in y,
        ' and mar_esq is its start in x. The names are crossed with respect to the axes, so follow
        ' the formulas below.
        altPXlessim = 0.05
        ' Defino APA libre de márgenes (para seccion)
        mar_sup = 0.05
        mar_esq = MargeEsquerra

        ' proporcio is the y extent over the x extent. The larger of the two gets the factor 0.7
        ' and the smaller gets 0.7 scaled by the ratio.
        proporcio = amplH / altH

        ' Example: altH = 40 and amplH = 20 give proporcio = 0.5, so AUXX = 0.35 and AUXY = 0.7.
        ' Then DYE = 20 / 0.35 and DXE = 40 / 0.7 both come to 57.14. Whenever both extents are
        ' positive, DXE = DYE = max(altH, amplH) / 0.7, which is what makes C1 equal C2 below.
        If proporcio = 1 Then
            AUXX = 0.7
            AUXY = 0.7
        ElseIf proporcio > 1 Then
            AUXX = 0.7
            AUXY = 0.7 * (1 / proporcio)
        ElseIf proporcio < 1 Then
            AUXX = 0.7 * proporcio
            AUXY = 0.7
        End If

        ' exterior circunscrito (entorno)

        If MdlPrincipal.m_FormulariPrincipalActivat Then

            ' Outlines are black on FrmPrincipal and gray on FrmTendons. The main flag is tested
            ' first, so if both flags are set the black pen is used. lapiz is the pen every
            ' DrawLine and DrawEllipse below uses.
            lapiz = New Pen(Color.Black)
            lapiz.Width = 1
            lapiz2 = New Pen(Color.Black)
            lapiz2.Width = 1

        ElseIf MdlPrincipal.m_FormulariTendonsActivat Then

            lapiz = New Pen(Color.Gray)
            lapiz.Width = 1
            lapiz2 = New Pen(Color.Gray)
            lapiz2.Width = 1

        End If

        'sección horizontal

        ' factor multiplicativo para PIXELS LIBRES
        C2Y = 1 - ampPXlessim - mar_sup
        ' factor multiplicativo para PIXELS TOTALES
        C2X = 1 - mar_esq - altPXlessim

        ' BXE and BYE are the extents the window is centred on. Because they equal altH and amplH,
        ' shapes for K1 from 1 to 4 land with section x from 0 to K2 and y from 0 to K3.
        BXE = altH
        BYE = amplH

        ' The pairing is crosswise: the y extent BYE is divided by AUXX and the x extent BXE by
        ' AUXY. That is why both results equal the larger extent over 0.7.
        DYE = BYE / AUXX
        DXE = BXE / AUXY

        ' factor multiplicativo según x (al principio no incluye separación)
        C1 = DXE / altPXlessim

        ' factor multiplicativo según y (al principio no incluye separación)
        C2 = DYE / mar_sup

        ' C1 and C2 come out equal, at max(altH, amplH) / 0.035, so the larger extent fills 70 %
        ' of a band that is 5 % of the window. marx puts section x = 0 at the band start plus half
        ' the unused band width. Example with C1 = 1142.86, MargeEsquerra = 0.4 and BXE = 40: marx
        ' = -457.14 - 8.57 = -465.71, so x = 0 sits 465.71 units in (fraction 0.4075) and x = 40
        ' at fraction 0.4425.
        marx = (0 - mar_esq * C1) - (C1 * altPXlessim - BXE) / 2
        mary = (0 - ampPXlessim * C2) - (C2 * mar_sup - BYE) / 2

        ' The window spans exactly C1 by C2 units. In y, with C2 = 1142.86 and BYE = 20, mary =
        ' -1017.14 - 18.57 = -1035.71. So y = 0 lands at fraction 0.9063 and y = 20 at 0.9238,
        ' inside the band from 0.89 to 0.94.
        marxmax = marx + C1
        marymax = mary + C2

        ' Each long expression below reduces to a plain section coordinate. The form marx +
        ' C1*mar_esq + (C1*altPXlessim - w)/2 gives (altH - w)/2, and the form marx + (C1 -
        ' C1*C2X) - (C1*altPXlessim - w)/2 gives (altH + w)/2, so any width w is centred on
        ' altH/2. In y, the ampPXlessim form with h gives (amplH - h)/2 and the C2Y form gives
        ' (amplH + h)/2. Here w = altH and h = amplH, so the rectangle runs from (0, 0) to (K2,
        ' K3).
        If ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K1 = 1 Then

            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            ' C2X = 1 - mar_esq - altPXlessim makes C1 - C1*C2X equal C1*(mar_esq + altPXlessim),
            ' the far edge of the x band. Because C2X is derived from those fractions, changing
            ' one of them keeps the link.
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada)) 'línea de arriba izquierda

            ' Likewise C2Y = 1 - ampPXlessim - mar_sup, so C2 - C2*C2Y is 0.94*C2, the far edge of
            ' the y band. This line therefore sits at y = K3, while the one above sits at y = 0.
            maryetallada2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada2), CInt(alambxetallada), CInt(maryetallada2)) 'línea de abajo izquierda

            ' The two verticals sit at x = 0 and x = K2 and span the same two y values as the
            ' horizontal lines. They are rounded by the same CInt calls, so all four lines meet at
            ' the corners.
            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2)) 'línea lateral 1 izquierda

            xvertical2 = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical2), CInt(yvertical1), CInt(xvertical2), CInt(yvertical2)) 'línea lateral 2 izquierda

            'Configuración del área relleno sección
            barra = New SolidBrush(Color.AliceBlue)
            ' The fill is built apart from the outline: the corners go into a GraphicsPath, then a
            ' Region, which FillRegion paints. The brush starts as AliceBlue and is recoloured
            ' below; if neither form flag is set, it keeps AliceBlue.
            HIJO = New GraphicsPath

            'Definimos puntos

            puntA = New PointF
            puntB = New PointF
            puntC = New PointF
            puntD = New PointF

            'Colores
            If m_FormulariPrincipalActivat Then
                ' Both forms get the same RGB for the fill and differ only in alpha: 110 on
                ' FrmPrincipal and 70 on FrmTendons. The fill is translucent and fainter on the
                ' tendons form, while the outline pen stays opaque.
                colorSeccio = Color.FromArgb(110, 140, 80, 160)
                barra.Color = colorSeccio
            ElseIf m_FormulariTendonsActivat Then
                colorSeccio = Color.FromArgb(70, 140, 80, 160)
                barra.Color = colorSeccio
            End If

            'Asignamos puntos

            puntA.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            ' The corners are A (0, K3), B (K2, K3), C (K2, 0) and D (0, 0) in section units.
            ' These PointF values are narrowed implicitly to Single under Option Strict Off and
            ' keep their fractions, while the DrawLine ends were rounded by CInt.
            puntA.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            puntB.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            puntB.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            puntC.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            puntC.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - amplH) / 2, marymax, mary, alt)
            puntD.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - altH) / 2, marxmax, marx, ample)
            puntD.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - amplH) / 2, marymax, mary, alt)

            'pintamos líneas
            HIJO.AddLine(puntA, puntB)
            ' The AddLine calls join end to start in the order A, B, C, D and back to A, so the
            ' path traces the same boundary as the four lines above.
            HIJO.AddLine(puntB, puntC)
            HIJO.AddLine(puntC, puntD)
            HIJO.AddLine(puntD, puntA)

            'llenamos con color
            areaPerOmplir = New Region(HIJO)
            ' HIJO, barra and areaPerOmplir stay alive after the fill and are released by the
            ' AlliberarObjecte calls at the end.
            x.FillRegion(barra, areaPerOmplir)

        ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K1 = 2 Then

            'pintamos las cuatro líneas rectas horizontales
            BYGOtancats = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K5
            ' For K1 = 2, K2 is the full width, K3 the full height, K4 a narrower centred width,
            ' and K5 the depth of the full-width part. BXGOtancats holds K3 and is used in y, and
            ' H2gotancats holds K2 and is used in x, so go by the formulas. The example used below
            ' is K2 = 40, K3 = 20, K4 = 10, K5 = 5.
            H1gotancats = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K4
            BXGOtancats = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K3
            H2gotancats = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2

            'Primera recta
            maryetallada = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            ' First line: y = K3 from x = 0 to K2, which is 0 to 40 in the example.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'Segunda recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            ' Second line: y = 0 from (K2 - K4)/2 to (K2 + K4)/2, which is 15 to 25, centred on
            ' K2/2.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'tercera recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            ' Third line: y = K3 - K5 = 15, from x = 0 to (K2 - K4)/2 = 15. This is the step in
            ' from the full width to the narrow part on the left.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2 + (H2gotancats - H1gotancats) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'cuarta recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            ' The fourth line mirrors the third on the right. H2 - (H2 - H1)/2 equals (K2 + K4)/2,
            ' so the line runs at y = 15 from x = 25 to 40.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2 + (H2gotancats - (H2gotancats - H1gotancats) / 2), marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2 + H2gotancats, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////////

            'PRIMER LADO VERTICAL

            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            ' The first two verticals are the outer sides, at x = 0 and x = K2, running from y =
            ' K3 - K5 to K3 (15 to 20 in the example).
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'SEGUNDO LADO VERTICAL

            xvertical = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'tercer lado vertical, la cual es la izquierda
            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            ' These two verticals bound the narrow part at x = (K2 - K4)/2 and (K2 + K4)/2, from y
            ' = 0 to K3 - K5; in the example x = 15 and 25, y 0 to 15.
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'cuarto lado vertical, la cual es la derecha
            xvertical = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'Configuración del área relleno sección
            barragotancats = New SolidBrush(Color.AliceBlue)
            ' The fill uses an eight-vertex path that follows the same boundary as the eight
            ' DrawLine calls.
            HIJOgotancats = New GraphicsPath

            'Definimos puntos

            puntAgotancats = New PointF
            puntBgotancats = New PointF
            puntCgotancats = New PointF
            puntDgotancats = New PointF
            puntEgotancats = New PointF
            puntFgotancats = New PointF
            puntGgotancats = New PointF
            puntHgotancats = New PointF

            'Colores
            If m_FormulariPrincipalActivat Then
                colorgotancats = Color.FromArgb(110, 140, 80, 160)
                barragotancats.Color = colorgotancats
            ElseIf m_FormulariTendonsActivat Then
                colorgotancats = Color.FromArgb(70, 140, 80, 160)
                barragotancats.Color = colorgotancats
            End If

            'Asignamos puntos

            puntAgotancats.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            ' The vertices in order are A (0, K3), B (K2, K3), C (K2, K3-K5), D ((K2+K4)/2,
            ' K3-K5), E ((K2+K4)/2, 0), F ((K2-K4)/2, 0), G ((K2-K4)/2, K3-K5) and H (0, K3-K5).
            ' In the example that is (0,20), (40,20), (40,15), (25,15), (25,0), (15,0), (15,15),
            ' (0,15).
            puntAgotancats.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            puntBgotancats.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            puntBgotancats.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            puntCgotancats.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            puntCgotancats.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            puntDgotancats.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            puntDgotancats.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            puntEgotancats.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            puntEgotancats.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            puntFgotancats.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            puntFgotancats.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2, marymax, mary, alt)
            puntGgotancats.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H1gotancats) / 2, marxmax, marx, ample)
            puntGgotancats.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)
            puntHgotancats.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - H2gotancats) / 2, marxmax, marx, ample)
            puntHgotancats.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BXGOtancats) / 2 + (BXGOtancats - BYGOtancats), marymax, mary, alt)

            'pintamos líneas
            HIJOgotancats.AddLine(puntAgotancats, puntBgotancats)
            ' The edges follow the vertex order and return to A. If the points were reordered, the
            ' path could cross itself and the filled area would no longer match the outline.
            HIJOgotancats.AddLine(puntBgotancats, puntCgotancats)
            HIJOgotancats.AddLine(puntCgotancats, puntDgotancats)
            HIJOgotancats.AddLine(puntDgotancats, puntEgotancats)
            HIJOgotancats.AddLine(puntEgotancats, puntFgotancats)
            HIJOgotancats.AddLine(puntFgotancats, puntGgotancats)
            HIJOgotancats.AddLine(puntGgotancats, puntHgotancats)
            HIJOgotancats.AddLine(puntHgotancats, puntAgotancats)

            'llenamos con color
            areaPerOmplirgotancats = New Region(HIJOgotancats)
            ' The Region paints the whole eight-sided outline in one call with the flag-dependent
            ' alpha.
            x.FillRegion(barragotancats, areaPerOmplirgotancats)

        ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K1 = 3 Then 'Tres planchas

            'pintamos las seis líneas rectas horizontales
            BYsuper = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K3
            ' For K1 = 3, K2 is the full width, K3 the full height, K4 a centred width, and K5 the
            ' depth of the full-width part. K7 is the height of a middle step, and K6 is how far
            ' that step reaches past K4 on each side. The example used below is K2 = 60, K3 = 40,
            ' K4 = 20, K5 = 5, K7 = 10, K6 = 4.
            BXsuper = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2
            XM1super = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K4
            XP2super = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K5
            XM2super = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K7
            XM4super = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K6

            'Primera recta
            maryetallada = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            ' First line: y = K3 = 40, from x = 0 to 60.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'Segunda recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            ' Second line: y = 0, from (K2 - K4)/2 to (K2 + K4)/2, which is 20 to 40.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'tercera recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            ' Third line: y = K3 - K5 = 35, from x = 0 to (K2 - K4)/2 - K6 = 16.
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super) / 2 - XM4super, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'cuarta recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            ' Fourth line mirrors the third: y = 35, from (K2 + K4)/2 + K6 = 44 to 60.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - (BXsuper - XM1super) / 2 + XM4super), marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + BXsuper, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'quinta recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            ' Fifth line: y = K3 - K5 - K7 = 25, from x = 16 to 20. It is the top of the part that
            ' reaches K6 past the centred width on the left.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super) / 2 - XM4super, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'sexta recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            ' Sixth line mirrors the fifth on the right: y = 25, from x = 40 to 44.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super) / 2 + XM1super, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super) / 2 + XM1super + XM4super, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////////

            'PRIMER LADO VERTICAL

            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            ' The outer verticals sit at x = 0 and 60, from y = 35 to 40.
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            xvertical = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            ' The verticals of the centred width sit at x = 20 and 40, from y = 0 to K3 - K5 - K7
            ' = 25.
            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            xvertical = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'lado vertical de la izquierda
            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super) / 2 - XM4super, marxmax, marx, ample)
            ' The step verticals sit at x = 16 on the left and x = 44 on the right, from y = 25 to
            ' 35. Together they close the twelve-sided outline.
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'lado vertical de la derecha
            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super) / 2 + XM1super + XM4super, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'Configuración del área relleno sección
            barrasuper = New SolidBrush(Color.AliceBlue)
            ' A twelve-vertex path repeats the outline for the fill.
            HIJOsupers = New GraphicsPath

            'Definimos puntos

            puntAsuper = New PointF
            puntBsuper = New PointF
            puntCsuper = New PointF
            puntDsuper = New PointF
            puntEsuper = New PointF
            puntFsuper = New PointF
            puntGsuper = New PointF
            puntHsuper = New PointF
            puntIsuper = New PointF
            puntJsuper = New PointF
            puntKsuper = New PointF
            puntLsuper = New PointF

            'Colores
            If m_FormulariPrincipalActivat Then
                colorsupers = Color.FromArgb(110, 140, 80, 160)
                barrasuper.Color = colorsupers
            ElseIf m_FormulariTendonsActivat Then
                colorsupers = Color.FromArgb(70, 140, 80, 160)
                barrasuper.Color = colorsupers
            End If

            'Asignamos puntos

            puntAsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            ' The vertices are A (0,40), B (60,40), C (60,35), D (44,35), E (44,25), F (40,25), G
            ' (40,0), H (20,0), I (20,25), J (16,25), K (16,35) and L (0,35) in the example.
            puntAsuper.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            puntBsuper.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            puntBsuper.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            puntCsuper.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            puntCsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            puntDsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - (BXsuper - XM1super) / 2) + XM4super, marxmax, marx, ample)
            puntDsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            puntEsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - (BXsuper - XM1super) / 2) + XM4super, marxmax, marx, ample)
            puntEsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            puntFsuper.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            puntFsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            puntGsuper.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            puntGsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            puntHsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            puntHsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2, marymax, mary, alt)
            puntIsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1super) / 2, marxmax, marx, ample)
            puntIsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            ' (K2 - K4 - 2*K6)/2 is the same value as (K2 - K4)/2 - K6, the form the fifth line
            ' uses, so J and K meet the outline at x = 16.
            puntJsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super - 2 * XM4super) / 2, marxmax, marx, ample)
            puntJsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super - XM2super), marymax, mary, alt)
            puntKsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2 + (BXsuper - XM1super - 2 * XM4super) / 2, marxmax, marx, ample)
            puntKsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)
            puntLsuper.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXsuper) / 2, marxmax, marx, ample)
            puntLsuper.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYsuper) / 2 + (BYsuper - XP2super), marymax, mary, alt)

            'pintamos líneas
            HIJOsupers.AddLine(puntAsuper, puntBsuper)
            ' Twelve edges join the vertices in order and return from L to A.
            HIJOsupers.AddLine(puntBsuper, puntCsuper)
            HIJOsupers.AddLine(puntCsuper, puntDsuper)
            HIJOsupers.AddLine(puntDsuper, puntEsuper)
            HIJOsupers.AddLine(puntEsuper, puntFsuper)
            HIJOsupers.AddLine(puntFsuper, puntGsuper)
            HIJOsupers.AddLine(puntGsuper, puntHsuper)
            HIJOsupers.AddLine(puntHsuper, puntIsuper)
            HIJOsupers.AddLine(puntIsuper, puntJsuper)
            HIJOsupers.AddLine(puntJsuper, puntKsuper)
            HIJOsupers.AddLine(puntKsuper, puntLsuper)
            HIJOsupers.AddLine(puntLsuper, puntAsuper)

            'llenamos con color
            areaPerOmplirsuper = New Region(HIJOsupers)
            ' A single FillRegion call paints the whole twelve-sided shape.
            x.FillRegion(barrasuper, areaPerOmplirsuper)

        ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K1 = 4 Then 'Pi

            'pintamos las seis líneas rectas horizontales
            BYpi = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K3
            ' For K1 = 4, K2 is the full width, K3 the full height, K5 the depth of the full-width
            ' part, K4 the centred middle width, and K8 the height of the base. The example used
            ' below is K2 = 60, K3 = 40, K4 = 20, K5 = 5, K7 = 6, K8 = 8.
            BXpi = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2
            ' The base width is K4 + 2*K7, so it reaches K7 past the middle on each side; the
            ' example gives 32.
            XM1pi = 2 * ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K7 + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K4
            XP2pi = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K5
            XM2pi = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K8
            XM3pi = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K4

            'Primera recta
            maryetallada = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            ' First line: y = K3 = 40, from x = 0 to 60.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'Segunda recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            ' Second line: y = K3 - K5 = 35, from x = 0 to (K2 - K4)/2 = 20.
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2 + (BXpi - XM3pi) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'tercera recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            ' Third line: y = 35, from (K2 + K4)/2 = 40 to 60.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2 + (BXpi - (BXpi - XM3pi) / 2), marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2 + BXpi, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'cuarta recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            ' Fourth line: y = 0 across the base width, from (60 - 32)/2 = 14 to 46.
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'quinta recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            ' Fifth line: y = K8 = 8, from 14 to 14 + (32 - 20)/2 = 20. It is where the base steps
            ' in to the middle width.
            alambxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1pi) / 2 + (XM1pi - XM3pi) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            'sexta recta
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            ' The sixth line mirrors the fifth: y = 8, from 46 - 6 = 40 to 46.
            marxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1pi) / 2 - (XM1pi - XM3pi) / 2, marxmax, marx, ample)
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            x.DrawLine(lapiz, CInt(marxetallada), CInt(maryetallada), CInt(alambxetallada), CInt(maryetallada))

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////////

            'PRIMER LADO VERTICAL

            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            ' The outer verticals sit at x = 0 and 60, from y = 35 to 40.
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            xvertical = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            ' The middle verticals sit at x = (K2 - K4)/2 = 20 and 40, from y = K8 = 8 to 35.
            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM3pi) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            xvertical = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM3pi) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'lado vertical inferior izquierdo
            xvertical = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            ' The base verticals sit at x = 14 on the left and 46 on the right, from y = 0 to 8.
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'lado vertical inferior derecho
            xvertical = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            yvertical1 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            yvertical2 = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            x.DrawLine(lapiz, CInt(xvertical), CInt(yvertical1), CInt(xvertical), CInt(yvertical2))

            'Configuración del área relleno sección
            barrapi = New SolidBrush(Color.AliceBlue)
            ' A twelve-vertex path repeats the outline for the fill.
            HIJOpi = New GraphicsPath

            'Definimos puntos

            puntApi = New PointF
            puntBpi = New PointF
            puntCpi = New PointF
            puntDpi = New PointF
            puntEpi = New PointF
            puntFpi = New PointF
            puntGpi = New PointF
            puntHpi = New PointF
            puntIpi = New PointF
            puntJpi = New PointF
            puntKpi = New PointF
            puntLpi = New PointF

            'Colores
            If m_FormulariPrincipalActivat Then
                colorpi = Color.FromArgb(110, 140, 80, 160)
                barrapi.Color = colorpi
            ElseIf m_FormulariTendonsActivat Then
                colorpi = Color.FromArgb(70, 140, 80, 160)
                barrapi.Color = colorpi
            End If

            'Asignamos puntos
            puntApi.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            ' The vertices are A (0,40), B (60,40), C (60,35), D (40,35), E (40,8), F (46,8), G
            ' (46,0), H (14,0), I (14,8), J (20,8), K (20,35) and L (0,35) in the example.
            puntApi.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            puntBpi.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            puntBpi.Y = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            puntCpi.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            puntCpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            puntDpi.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM3pi) / 2, marxmax, marx, ample)
            puntDpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            puntEpi.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM3pi) / 2, marxmax, marx, ample)
            puntEpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            puntFpi.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            puntFpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            puntGpi.X = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            puntGpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            puntHpi.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            puntHpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2, marymax, mary, alt)
            puntIpi.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM1pi) / 2, marxmax, marx, ample)
            puntIpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            puntJpi.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM3pi) / 2, marxmax, marx, ample)
            puntJpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + XM2pi, marymax, mary, alt)
            puntKpi.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - XM3pi) / 2, marxmax, marx, ample)
            puntKpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)
            puntLpi.X = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BXpi) / 2, marxmax, marx, ample)
            puntLpi.Y = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BYpi) / 2 + (BYpi - XP2pi), marymax, mary, alt)

            'pintamos líneas
            HIJOpi.AddLine(puntApi, puntBpi)
            ' Edges run in vertex order and close from L back to A, matching the twelve DrawLine
            ' segments.
            HIJOpi.AddLine(puntBpi, puntCpi)
            HIJOpi.AddLine(puntCpi, puntDpi)
            HIJOpi.AddLine(puntDpi, puntEpi)
            HIJOpi.AddLine(puntEpi, puntFpi)
            HIJOpi.AddLine(puntFpi, puntGpi)
            HIJOpi.AddLine(puntGpi, puntHpi)
            HIJOpi.AddLine(puntHpi, puntIpi)
            HIJOpi.AddLine(puntIpi, puntJpi)
            HIJOpi.AddLine(puntJpi, puntKpi)
            HIJOpi.AddLine(puntKpi, puntLpi)
            HIJOpi.AddLine(puntLpi, puntApi)

            'llenamos con color
            areaPerOmplirpi = New Region(HIJOpi)
            ' The fill uses the same flag-dependent alpha as the other shapes.
            x.FillRegion(barrapi, areaPerOmplirpi)

        ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K1 = 5 Then 'circular

            ' K2 alone sizes the circle. Earlier, altH and amplH were both set to K2, so the
            ' window is centred on a K2 by K2 square.
            BT = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2

            ' The circle is bounded by section points (0, 0) and (K2, K2), transformed like the
            ' other shapes, so it scales with K2 and stays on the section band.
            maryetallada = TransformarYenYprima(mary + C2 * ampPXlessim + (C2 * mar_sup - BT) / 2, marymax, mary, alt)
            ' maryetallada uses the ampPXlessim form (y = 0), and maryetallada2 uses the C2Y form
            ' (y = K2).
            maryetallada2 = TransformarYenYprima(mary + (C2 - C2 * C2Y) - (C2 * mar_sup - BT) / 2, marymax, mary, alt)
            marxetallada = TransformarXenXprima(marx + C1 * mar_esq + (C1 * altPXlessim - BT) / 2, marxmax, marx, ample)
            ' The ellipse rectangle takes the Min of each pair as its corner and the Abs of the
            ' difference as its size, so it stays valid whichever way the transforms order the two
            ' edges.
            alambxetallada = TransformarXenXprima(marx + (C1 - C1 * C2X) - (C1 * altPXlessim - BT) / 2, marxmax, marx, ample)

            ' The same bounds are used for the fill below, so outline and fill stay on the same
            ' circle.
            x.DrawEllipse(lapiz, New Rectangle(CInt(Min(marxetallada, alambxetallada)), CInt(Min(maryetallada, maryetallada2)), CInt(Abs(alambxetallada - marxetallada)), CInt(Abs(maryetallada2 - maryetallada))))

            'Configuración del área relleno sección
            barraonze = New SolidBrush(Color.AliceBlue)

            'Colores
            If m_FormulariPrincipalActivat Then
                ' The circle uses the same RGB and the same alpha rule as the other shapes.
                coloronze = Color.FromArgb(110, 140, 80, 160)
                barraonze.Color = coloronze
            ElseIf m_FormulariTendonsActivat Then
                coloronze = Color.FromArgb(70, 140, 80, 160)
                barraonze.Color = coloronze
            End If

            'Rellenamos la elipse
            x.FillEllipse(barraonze, New Rectangle(CInt(Min(marxetallada, alambxetallada)), CInt(Min(maryetallada, maryetallada2)), CInt(Abs(alambxetallada - marxetallada)), CInt(Abs(maryetallada2 - maryetallada))))

        ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K1 = 6 Then 'hormigón celular

        End If

        ' AlliberarObjecte ignores Nothing, so every disposable variable can be listed here even
        ' though at most one branch created a path, region or brush.
        AlliberarObjecte(areaPerOmplir)
        AlliberarObjecte(HIJO)
        AlliberarObjecte(barra)
        AlliberarObjecte(areaPerOmplirgotancats)
        AlliberarObjecte(HIJOgotancats)
        AlliberarObjecte(barragotancats)
        AlliberarObjecte(areaPerOmplirsuper)
        AlliberarObjecte(HIJOsupers)
        AlliberarObjecte(barrasuper)
        AlliberarObjecte(areaPerOmplirpi)
        AlliberarObjecte(HIJOpi)
        AlliberarObjecte(barrapi)
        AlliberarObjecte(barraonze)
        ' The pens are created in the flag check near the start and are released after all drawing
        ' is done.
        AlliberarObjecte(lapiz)
        AlliberarObjecte(lapiz2)
        ' x is released last because every draw call above used it.
        AlliberarObjecte(x)

    End Sub

    ''' <summary>
    ''' Releases any IDisposable passed in and does nothing when given Nothing.
    ''' </summary>
    Private Sub AlliberarObjecte(ByVal objecte As IDisposable)
        ' Without this check, the variables of branches that never ran would be Nothing and
        ' calling Dispose on them would fail.
        If objecte IsNot Nothing Then
            objecte.Dispose()
        End If
    End Sub

End Module
