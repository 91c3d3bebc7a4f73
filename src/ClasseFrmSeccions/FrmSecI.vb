' Collects the dimensions of an I-shaped section in text boxes, checks them, and sketches the
' section to scale with dimension lines, axes and value labels. The dimensions are the top and
' bottom flange widths and thicknesses, the web thickness, the height, the two overhangs and a
' name. DibuixarI is the single drawing path: load, Enter in a box, Paint and the disposal of a
' warning form all call it. It maps section units to pixels through TransformarXenXprima and
' TransformarYenYprima. When FrmAvis4 or FrmAvisDades closes, its FormClosing handler here
' rewrites the first offending box and its Disposed handler redraws, so the input is repaired one
' box per warning. Button1 repeats the checks, also requires a name, and only then sets
' m_EsAcceptat and closes; Button2 sets m_Cancelat and closes.
Imports System.Drawing.Drawing2D

Public Class FrmSecI
    ''' <summary>
    ''' Each m_DadaN holds Val(TextBoxN.Text) as stored by the last DibuixarI call that got past the
    ''' zero test, or by Button1_Click before it checks them. There is no m_Dada8 because TextBox8
    ''' holds the section name.
    ''' </summary>
    Public m_Dada1 As Double
    Public m_Dada2 As Double
    Public m_Dada3 As Double
    Public m_Dada4 As Double
    Public m_Dada5 As Double
    Public m_Dada6 As Double
    Public m_Dada7 As Double
    Public m_Dada9 As Double
    ''' <summary>
    ''' Set to True in FrmSecI_Load, just before the overhang boxes are filled and the first sketch
    ''' is drawn.
    ''' </summary>
    Public m_Carregat As Boolean = False
    ''' <summary>
    ''' Becomes True in Button1_Click only after every zero, range and name check passes, right
    ''' before the form closes; at that point the m_Dada fields hold the values just read from the
    ''' boxes.
    ''' </summary>
    Public m_EsAcceptat As Boolean = False
    ''' <summary>
    ''' Set by Button2 just before closing; Button1 never touches it, so starting from False/False,
    ''' Button1 leaves m_EsAcceptat True and this False, Button2 the reverse.
    ''' </summary>
    Public m_Cancelat As Boolean = False
    ''' <summary>
    ''' Read once, in FrmSecI_Load: when True the name box TextBox8 becomes read-only, so it must be
    ''' set before the form loads to take effect.
    ''' </summary>
    Public m_EstemEditantI As Boolean = False
    'Cert mentre el Paint redibuixa: llavors no s'obre cap avís
    Private m_Pintant As Boolean = False

#Region "Access to"
    'rapid access to FrmAvis4
    Private WithEvents FrmAvis4 As FrmAvis4

    'rapid access to FrmAvisDades
    Private WithEvents FrmAvisDades As FrmAvisDades

    'rapid access to FrmAvisEditar
    Private WithEvents FrmAvisEditar As FrmAvisEditar

    'rapid access to FrmAvisNom
    Private WithEvents FrmAvisNom As FrmAvisNom
#End Region

    ''' <summary>
    ''' Checks the input boxes and shows a warning for the first rule broken. Otherwise it redraws
    ''' the outlined, dimensioned sketch on the form. It runs on load, on Enter in any box, after a
    ''' warning form is disposed, and on every Paint (then without warnings).
    ''' </summary>
    Public Sub DibuixarI()
        Dim A, B, D, E, F, G, H, I, J, S As Double 'lletres que representen les dimensions en la figura normalitzada
        Dim Llapis As System.Drawing.Pen 'llapis que utilitzarem per dibuixar la peça
        Dim llapisLineasReferencia As System.Drawing.Pen 'llapis que utilitzarem per dibuixar les linees de referència
        ' CreateGraphics draws straight onto the window and the form keeps none of it, which is
        ' why FrmSecI_Paint calls this method again on each repaint.
        Dim gr As Graphics = Me.CreateGraphics 'creem una instància de graphics, que és l'objecte que utilitzem per dibuixar
        ' Outside Paint a fresh FrmAvis4 is built on every call, warning or not; assigning it to
        ' the WithEvents field moves the FormClosing and Disposed bindings to this new instance.
        ' During Paint the field keeps whatever instance it already held.
        If Not m_Pintant Then FrmAvis4 = New FrmAvis4

        Dim FactorReduccioPerCabrerO3 As Double

        Dim PmedialH As Double
        Dim PmedialW As Double

        Dim FactorReduccio As Double 'ens guarda el valor en tant per 1 de la reducció que es farà en la figura normalitzada
        Dim FactorCabrer As Double

        Dim AlturaFigNormal As Double 'ens guarda el valor de l'alçada que ha de tenir la figura normalitzada
        Dim AmplariFigNormal As Double 'ens guarda el valor de l'amplaria que ha de tenir la figura normalitzada
        Dim ProporcioMinH As Double ' ens representa el valor mínim de la proporció de la figura normalitzada en coordenades normals de la peça
        Dim ProporcioMinW As Double
        Dim ProporcioDreta As Double

        Dim AltJordySup As Double
        Dim VoladisSup As Double
        Dim NRep As Double
        Dim V As Double
        Dim Vx As Double

        Dim XFig As Integer 'ens guarda el valor de l'amplada del quadre de dibuix(en píxels)
        Dim YFig As Integer 'ens guarda el valor de l'alçada del quadre de dibuix (en píxels)

        Dim Xorigen As Double 'les coordegades de l'origen en píxels
        Dim Yorigen As Double 'les coordegades de l'origen en píxels

        Dim Xorigen1 As Double 'són les coordenades del centre de la figura normalitzada dibuixada en píxels
        Dim Yorigen1 As Double 'són les coordenades del centre de la figura normalitzada dibuixada en píxels

        Dim Xfoa As Double
        Dim Xfof As Double
        Dim Yfoa As Double
        Dim Yfof As Double

        Dim YImagenNormal As Double
        Dim XImagenNormal As Double

        Dim YImagenNormalTeoria As Double
        Dim XImagenNormalTeoria As Double

        Dim XLinea As Double
        Dim YLinea As Double

        ' Guard on the six boxes that must be non-zero; Val gives 0 for empty or non-numeric text.
        ' If any is zero the method does nothing at all: no clear, no warning, and the m_Dada
        ' fields keep their previous values. Button1 shows FrmAvisDades for that case instead.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 Or Val(TextBox4.Text) = 0 Or Val(TextBox5.Text) = 0 Or Val(TextBox9.Text) = 0 Then
        Else
            'recuperem informació de les dades
            m_Dada1 = Val(TextBox1.Text)
            m_Dada2 = Val(TextBox2.Text)
            m_Dada3 = Val(TextBox3.Text)
            m_Dada4 = Val(TextBox4.Text)
            m_Dada5 = Val(TextBox5.Text)
            m_Dada6 = Val(TextBox6.Text)
            m_Dada7 = Val(TextBox7.Text)
            m_Dada9 = Val(TextBox9.Text)

            ' The three rule groups are tested in order and only the first broken one leads to a
            ' warning, the same order Button1_Click and FrmAvis4_FormClosing use. Example: top
            ' width 8, height 40 and bottom width 20 stop here even if a thickness is also below
            ' 2.
            If m_Dada1 < 10 Or m_Dada2 < 10 Or m_Dada9 < 10 Then
                ' AmpSup<10cm alçada<10cm AmpInf<10
                'CANTEM LES DADIES ENTRADES, i sortim
                FrmAvis4.Dada1 = Val(TextBox1.Text)
                ' Only this branch hands the box values to the warning form; the two later
                ' branches show it without them.
                FrmAvis4.Dada2 = Val(TextBox2.Text)
                FrmAvis4.Dada3 = Val(TextBox3.Text)
                FrmAvis4.Dada4 = Val(TextBox4.Text)
                FrmAvis4.Dada5 = Val(TextBox5.Text)
                FrmAvis4.Dada6 = Val(TextBox6.Text)
                FrmAvis4.Dada7 = Val(TextBox7.Text)
                FrmAvis4.Dada9 = Val(TextBox9.Text)

                ' Shown modeless, so DibuixarI returns at once without clearing, and whatever
                ' sketch was on screen stays until the warning is closed and disposed.
                If Not m_Pintant Then FrmAvis4.Show()

            ElseIf m_Dada3 < 2 Or m_Dada4 < 2 Or m_Dada5 < 2 Then
                'CANTEM LES DADIES ENTRADES, i sortim
                If Not m_Pintant Then FrmAvis4.Show()

            ElseIf m_Dada5 > m_Dada1 Or m_Dada5 > m_Dada9 Or m_Dada2 <= m_Dada3 + m_Dada4 Then
                'CANTEM LES DADIES ENTRADES, i sortim
                If Not m_Pintant Then FrmAvis4.Show()

            Else 'ara dibuixem l'esquema

                ' F, the larger width, sets the horizontal extent of the sketch and the narrower
                ' flange is centred inside it. Example carried through below: G = 30, E = 20 gives
                ' F = 30, with B = 40, S = 3, V = 4, Vx = 6, J = 12, I = 7.
                If m_Dada1 > m_Dada9 Then
                    F = m_Dada1
                Else
                    F = m_Dada9
                End If

                ' Copies under the letters used in the formulas. The web runs from V up to B − S,
                ' which is a positive span only because the last rule demands B > S + V.
                G = m_Dada1
                E = m_Dada9
                B = m_Dada2
                S = m_Dada3
                V = m_Dada4
                Vx = m_Dada5
                J = m_Dada6
                I = m_Dada7

                ' Size is the form's outer size, frame included, not ClientSize; the world box
                ' below is stretched over these pixels separately in X and in Y.
                XFig = Size.Width
                YFig = Size.Height

                ' Fixed fractions of the drawing box. With ProporcioMinH = 0.68 they give
                ' FactorReduccio = 1 − 0.05 − 0.68 = 0.27 and ProporcioDreta = 1 − 0.08 − 0.7 =
                ' 0.22.
                NRep = 0.05
                AltJordySup = 0.08
                VoladisSup = 0.7

                'li assignem valors absoluts
                ProporcioMinH = 0.68
                'calculem les proporcións màximes que utilizarem
                'proporcio en alçada
                PmedialW = B / F

                ' Chooses the factors so the larger of height and width governs the scale. B = 40,
                ' F = 30: PmedialW = 1.333 > 1, so PmedialH = 0.7 and ProporcioMinW = 0.7 × 0.75 =
                ' 0.525. With B < F the roles swap, and with B = F both are 0.7. Both B and F are
                ' at least 10 here, so the ratio is always finite.
                If PmedialW = 1 Then
                    PmedialH = 0.7
                    ProporcioMinW = 0.7
                ElseIf PmedialW > 1 Then
                    PmedialH = 0.7
                    ProporcioMinW = 0.7 * (1 / PmedialW)
                ElseIf PmedialW < 1 Then
                    PmedialH = 0.7 * PmedialW
                    ProporcioMinW = 0.7
                End If

                'ara creem el llapis amb el que dibuixarem
                Llapis = New System.Drawing.Pen(Color.White)
                ' 2-pixel white pen for the section outline; the 1-pixel grey pen below is for
                ' dimension lines and their ticks.
                Llapis.Width = 2

                'ara creem el llapis de referència
                llapisLineasReferencia = New System.Drawing.Pen(Color.Gray)
                llapisLineasReferencia.Width = 1

                ' Clears the whole window to black before anything is drawn, so each call that
                ' reaches this point replaces the old sketch instead of drawing over it.
                gr.Clear(Color.Black)

                FactorReduccio = 1 - NRep - ProporcioMinH
                ProporcioDreta = 1 - AltJordySup - VoladisSup

                ' H and A are copies used only in the scale and origin formulas.
                H = F
                A = B

                'calculem com ha de quedar-nos la imatge en pantalla
                AmplariFigNormal = A / PmedialH
                ' Whatever branch was taken, both spans come out equal to max(B, F)/0.7: with B =
                ' 40 and F = 30, 40/0.7 = 57.14 and 30/0.525 = 57.14. FactorCabrer = 57.14/0.7 =
                ' 81.63 is the world width mapped onto XFig, and FactorReduccioPerCabrerO3 =
                ' 57.14/0.68 = 84.03 the world height mapped onto YFig.
                AlturaFigNormal = H / ProporcioMinW
                FactorCabrer = AlturaFigNormal / VoladisSup
                FactorReduccioPerCabrerO3 = AmplariFigNormal / ProporcioMinH

                ' Places the window so the section spans x = 0 to F, centred at F/2. Example:
                ' Xorigen = −0.08 × 81.63 − (57.14 − 30)/2 = −6.53 − 13.57 = −20.10. Any width W
                ' is then drawn from (F − W)/2 to (F + W)/2, because Xorigen + FactorCabrer ×
                ' AltJordySup + (FactorCabrer × VoladisSup − W)/2 simplifies to (F − W)/2.
                Xorigen = -AltJordySup * FactorCabrer - ((FactorCabrer * VoladisSup) - H) / 2
                ' Same idea vertically using A = B, so the section sits between y = 0 and y = B.
                ' Example: Yorigen = −0.05 × 84.03 − (57.14 − 40)/2 = −4.20 − 8.57 = −12.77. The
                ' recurring term Yorigen + FactorReduccioPerCabrerO3 × NRep +
                ' (FactorReduccioPerCabrerO3 × ProporcioMinH − B)/2 is exactly 0, the section's
                ' bottom.
                Yorigen = -NRep * FactorReduccioPerCabrerO3 - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - A) / 2

                ' Upper ends of the visible world box, here Xorigen1 = 61.53 and Yorigen1 = 71.26.
                ' Each point below goes through the two transforms with (max, min) = (Xorigen1,
                ' Xorigen) or (Yorigen1, Yorigen).
                Xorigen1 = Xorigen + FactorCabrer
                Yorigen1 = Yorigen + FactorReduccioPerCabrerO3

                ' Top edge of the top flange at y = B (the expression reduces to B), from (F −
                ' G)/2 to (F + G)/2, that is 0 to 30 in the example. CInt rounds each pixel value
                ' to the nearest integer, halves to even.
                D = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                ' Underside of the top flange at y = B − S = 37, left part only, from the flange's
                ' left end to the web's left face at (F − Vx)/2 = 12.
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + (G - Vx) / 2, Xorigen1, Xorigen, XFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                ' Right part of the same underside, from the web's right face (F + Vx)/2 = 18 to
                ' the flange end (F + G)/2 = 30.
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + (G - ((G - Vx) / 2)), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G, Xorigen1, Xorigen, XFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                ' Bottom edge at y = 0 across the bottom flange, from (F − E)/2 = 5 to (F + E)/2 =
                ' 25.
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                ' Top face of the bottom flange at y = V = 4, left part, from 5 to the web's left
                ' face at 12.
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2 + (E - Vx) / 2, Xorigen1, Xorigen, XFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                ' Right part at y = V, from the web's right face at 18 to the flange end at 25.
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2 - (E - Vx) / 2, Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                'dibuixem les linies verticals

                'linea esquerra
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                ' Left end of the top flange: vertical at x = (F − G)/2, from B − S = 37 up to B =
                ' 40.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea dreta
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                ' Right end of the top flange at x = (F + G)/2, over the same span.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea esquerra de l'ànima
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - Vx) / 2, Xorigen1, Xorigen, XFig)
                ' Left face of the web at x = (F − Vx)/2 = 12, from V up to B − S; the two web
                ' lines join the flanges.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea dreta de l'ànima
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - Vx) / 2, Xorigen1, Xorigen, XFig)
                ' Right face of the web at x = (F + Vx)/2 = 18, over the same span.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea esquerra ala inferior
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                ' Left end of the bottom flange at x = (F − E)/2 = 5, from 0 up to V.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea dreta ala inferior
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                ' Right end of the bottom flange at x = 25, from 0 to V; with the six horizontal
                ' lines this closes the twelve-sided outline.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                gr.DrawLine(Llapis, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'ara omplim els espais amb color
                'creem el color de omplir
                Dim MiColor As Color = System.Drawing.Color.FromArgb(110, 100, 100, 100)

                ' Grey at alpha 110 of 255, so the fill is partly transparent and the outline and
                ' background blend under it.
                Dim TempBrush As New SolidBrush(MiColor)

                'creem una instància de graphics que s'utilitzarà per a dibuixar
                Dim TempGraphics As System.Drawing.Graphics = Me.CreateGraphics
                ' The fill corners are PointF, so they keep fractional pixel values, while the
                ' outline endpoints above were rounded by CInt.
                Dim TempPath As New Drawing2D.GraphicsPath
                Dim curPoint1 As PointF
                Dim curPoint2 As PointF
                Dim curPoint3 As PointF
                Dim curPoint4 As PointF
                Dim curPoint5 As PointF
                Dim curPoint6 As PointF
                Dim curPoint7 As PointF
                Dim curPoint8 As PointF
                Dim curPoint9 As PointF
                Dim curPoint10 As PointF
                Dim curPoint11 As PointF
                Dim curPoint12 As PointF

                'abans de farho els traslladem a píxels
                curPoint1.X = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                ' Corners in drawing order: 1–2 the top edge, 3 and 12 the ends of the top
                ' flange's underside, 4–5 and 10–11 the web faces, 6 and 9 the ends of the bottom
                ' flange's top face, 7–8 the bottom edge. Going round the outline once gives a
                ' non-crossing path whose fill covers the section.
                curPoint1.Y = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                curPoint2.X = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                curPoint2.Y = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                curPoint3.X = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                curPoint3.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                curPoint4.X = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - Vx) / 2, Xorigen1, Xorigen, XFig)
                curPoint4.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                curPoint5.X = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - Vx) / 2, Xorigen1, Xorigen, XFig)
                curPoint5.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                curPoint6.X = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                curPoint6.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                curPoint7.X = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                curPoint7.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                curPoint8.X = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                curPoint8.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                curPoint9.X = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                curPoint9.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                curPoint10.X = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - Vx) / 2, Xorigen1, Xorigen, XFig)
                curPoint10.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                curPoint11.X = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - Vx) / 2, Xorigen1, Xorigen, XFig)
                curPoint11.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                curPoint12.X = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                curPoint12.Y = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)

                'hem de fer una nova funció per carregar en el regió
                TempPath.AddLine(curPoint1, curPoint2)
                ' Consecutive AddLine calls join into one figure; the twelfth segment ends back at
                ' point 1, so the region built from it is closed.
                TempPath.AddLine(curPoint2, curPoint3)
                TempPath.AddLine(curPoint3, curPoint4)
                TempPath.AddLine(curPoint4, curPoint5)
                TempPath.AddLine(curPoint5, curPoint6)
                TempPath.AddLine(curPoint6, curPoint7)
                TempPath.AddLine(curPoint7, curPoint8)
                TempPath.AddLine(curPoint8, curPoint9)
                TempPath.AddLine(curPoint9, curPoint10)
                TempPath.AddLine(curPoint10, curPoint11)
                TempPath.AddLine(curPoint11, curPoint12)
                TempPath.AddLine(curPoint12, curPoint1)
                Dim Region1 As New Region(TempPath)

                ' TempGraphics is a second CreateGraphics surface on the same window; the fill is
                ' painted after the outline, so it lies on top of it.
                TempGraphics.FillRegion(TempBrush, Region1)

#Region "Dibuixem las línees de referència"
                'linea superior superior
                D = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)), Yorigen1, Yorigen, YFig)
                ' Dimension line for the top width, above the section at y =
                ' (FactorReduccioPerCabrerO3 × ProporcioMinH + B)/2, which is 48.57 against a top
                ' edge of 40. It runs 0.01 × FactorReduccioPerCabrerO3 = 0.84 past each flange
                ' end; the two ticks after it mark those ends.
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2 + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                'Linea vertical esquerra superior
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                ' Short vertical tick at the top flange's left end, reaching 0.84 above and below
                ' the dimension line.
                Yfoa = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'Linea vertical dreta superior
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2, Xorigen1, Xorigen, XFig)
                ' Matching tick at the right end, x = (F + G)/2 = 30.
                Yfoa = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea superior inferior
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3, Yorigen1, Yorigen, YFig)
                ' Web thickness dimension below the section at y = −8.57 + 0.06 × 84.03 = −3.53,
                ' between the web faces 12 and 18, overshooting 0.84 on each side.
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + ((G - Vx) / 2) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2 - ((G - Vx) / 2) + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                'Linea vertical esquerra inferior
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + ((G - Vx) / 2), Xorigen1, Xorigen, XFig)
                ' Tick at the web's left face, x = (F − Vx)/2.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'Linea vertical dreta inferior
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2 - ((G - Vx) / 2), Xorigen1, Xorigen, XFig)
                ' Tick at the web's right face, x = (F + Vx)/2 = 18.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea inferior superior esquerra
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (FactorCabrer * 0.1), Xorigen1, Xorigen, XFig)
                ' Height dimension right of the section at x = Xorigen + 0.78 × FactorCabrer + 0.1
                ' × FactorCabrer = 43.57 + 8.16 = 51.73, from just below y = 0 to just above y =
                ' B.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea inferior inferior esquerra
                YLinea = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                ' Tick on the height line at y = 0, the section's bottom.
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (FactorCabrer * 0.1) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (FactorCabrer * 0.1) + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(YLinea), CInt(Xfof), CInt(YLinea))

                'linea inferior inferior dreta
                YLinea = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                ' Tick on the height line at y = B; the expression reduces to the top edge.
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (FactorCabrer * 0.1) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (FactorCabrer * 0.1) + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(YLinea), CInt(Xfof), CInt(YLinea))

                'linea inferior superior dreta
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)), Xorigen1, Xorigen, XFig)
                ' Top flange thickness line at x = (FactorCabrer × VoladisSup + F)/2 = (57.14 +
                ' 30)/2 = 43.57, from B − S to B, each end extended by 0.84.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S) - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea superior inf dreta
                YLinea = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (B - S), Yorigen1, Yorigen, YFig)
                ' Tick at y = B − S on the top flange thickness line.
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(YLinea), CInt(Xfof), CInt(YLinea))

                'linea inferior inf dreta
                YLinea = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                ' Tick at y = B on the same line.
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(YLinea), CInt(Xfof), CInt(YLinea))

                'linea vertical de l'ala inferior
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)), Xorigen1, Xorigen, XFig)
                ' Bottom flange thickness line at the same x = 43.57, from 0 to V, each end
                ' extended by 0.84.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'marca inferior de l'ala inferior
                YLinea = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2, Yorigen1, Yorigen, YFig)
                ' Tick at y = 0 on the bottom flange thickness line.
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(YLinea), CInt(Xfof), CInt(YLinea))

                'marca superior de l'ala inferior
                YLinea = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + V, Yorigen1, Yorigen, YFig)
                ' Tick at y = V on the same line.
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(YLinea), CInt(Xfof), CInt(YLinea))

                'linea inf superior lligada al de abans
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3, Yorigen1, Yorigen, YFig)
                ' Bottom overhang line at the web dimension's height, y = −3.53, from the web's
                ' left face to (F + Vx)/2 + I. With I = (E − Vx)/2, as Load and the Enter handlers
                ' compute it, the right end is 18 + 7 = 25, the bottom flange's end; a hand-typed
                ' box 7 moves it.
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2 + ((E - Vx) / 2) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2 - ((E - Vx) / 2) + I + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                'dalt a baix
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2 - ((E - Vx) / 2) + I, Xorigen1, Xorigen, XFig)
                ' Tick at that right end, x = (F + Vx)/2 + I.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.06 * FactorReduccioPerCabrerO3 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea inf superior dalt lligada al de abans
                D = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - 0.06 * FactorReduccioPerCabrerO3, Yorigen1, Yorigen, YFig)
                ' Top overhang line at y = 48.57 − 0.06 × 84.03 = 43.53, from the web's right face
                ' (F + Vx)/2 = 18 to the top flange's end (F + G)/2 = 30; it is built from G and
                ' Vx, not from J.
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + ((G - ((G - Vx) / 2))) - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                'dreta
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G, Xorigen1, Xorigen, XFig)
                ' Tick at the top flange's end, x = 30.
                Yfoa = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - 0.06 * FactorReduccioPerCabrerO3 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - 0.06 * FactorReduccioPerCabrerO3 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'superior inf dreta
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - Vx) / 2, Xorigen1, Xorigen, XFig)
                ' Tick at the web's right face, x = 18, closing the top overhang span.
                Yfoa = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - 0.06 * FactorReduccioPerCabrerO3 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - 0.06 * FactorReduccioPerCabrerO3 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'linea de l'amplada inferior
                D = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.02 * FactorReduccioPerCabrerO3, Yorigen1, Yorigen, YFig)
                ' Bottom width dimension at y = −8.57 + 0.02 × 84.03 = −6.89, below the web line,
                ' from 5 to 25 plus 0.84 each side.
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2 - (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                Xfof = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2 + (0.01 * FactorReduccioPerCabrerO3), Xorigen1, Xorigen, XFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(D), CInt(Xfof), CInt(D))

                'vertical esquerra
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                ' Tick at the bottom flange's left end, x = 5.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.02 * FactorReduccioPerCabrerO3 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.02 * FactorReduccioPerCabrerO3 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))

                'vertical dreta
                Xfoa = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - E) / 2, Xorigen1, Xorigen, XFig)
                ' Tick at the bottom flange's right end, x = 25.
                Yfoa = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.02 * FactorReduccioPerCabrerO3 - (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                Yfof = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + 0.02 * FactorReduccioPerCabrerO3 + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawLine(llapisLineasReferencia, CInt(Xfoa), CInt(Yfoa), CInt(Xfoa), CInt(Yfof))
#End Region

#Region "dibuixar lletres"
                ' Red pen for the horizontal axis and its arrowhead, yellow-green for the vertical
                ' axis and its arrowhead.
                Dim PenRojo As System.Drawing.Pen 'llapis que utilitzarem per dibuixar els eixos
                Dim PenVerdeClaro As System.Drawing.Pen 'llapis que utilitzarem per dibuixar els eixos
                PenRojo = New System.Drawing.Pen(Color.Red)
                PenRojo.Width = 1
                PenVerdeClaro = New System.Drawing.Pen(Color.YellowGreen)
                PenVerdeClaro.Width = 1

                Dim ProporcioMinHLetras As Double

                Dim ProporcioMinWLetras As Double
                ' Fractions of the world box where the axes stop: the horizontal axis ends at
                ' Xorigen + 0.73 × FactorCabrer = 39.49, the vertical one at Yorigen + 0.68 ×
                ' FactorReduccioPerCabrerO3 = 44.37.
                ProporcioMinWLetras = 0.73
                ProporcioMinHLetras = 0.68

                'eix horitzontal
                YImagenNormalTeoria = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + B / 2, Yorigen1, Yorigen, YFig)
                ' Horizontal axis from the section's centre (F/2, B/2) = (15, 20) to x = 39.49,
                ' short of the thickness lines at 43.57.
                Xfoa = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G / 2, Xorigen1, Xorigen, XFig)
                XImagenNormal = TransformarXenXprima(Xorigen + FactorCabrer * ProporcioMinWLetras, Xorigen1, Xorigen, XFig)
                gr.DrawLine(PenRojo, CInt(Xfoa), CInt(YImagenNormalTeoria), CInt(XImagenNormal), CInt(YImagenNormalTeoria))

                'eix vertical
                XImagenNormal = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G / 2, Xorigen1, Xorigen, XFig)
                ' Vertical axis from the same centre up to y = 44.37, above the top edge at 40 and
                ' below the top width dimension at 48.57.
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + B / 2, Yorigen1, Yorigen, YFig)
                YLinea = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * ProporcioMinHLetras, Yorigen1, Yorigen, YFig)
                gr.DrawLine(PenVerdeClaro, CInt(XImagenNormal), CInt(YImagenNormal), CInt(XImagenNormal), CInt(YLinea))

                'fletxa de l'eix horitzontal
                YImagenNormalTeoria = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + B / 2, Yorigen1, Yorigen, YFig)
                ' Arrowhead: two short strokes from the axis tip, back 0.02 × FactorCabrer = 1.63
                ' and out 0.01 × FactorCabrer = 0.82; this stroke goes below the axis, the next
                ' one above.
                XImagenNormalTeoria = TransformarXenXprima(Xorigen + FactorCabrer * ProporcioMinWLetras, Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + B / 2 - (0.01 * FactorCabrer), Yorigen1, Yorigen, YFig)
                XLinea = TransformarXenXprima(Xorigen + FactorCabrer * ProporcioMinWLetras - (0.02 * FactorCabrer), Xorigen1, Xorigen, XFig)
                gr.DrawLine(PenRojo, CInt(XImagenNormalTeoria), CInt(YImagenNormalTeoria), CInt(XLinea), CInt(YImagenNormal))

                ' Second stroke of the horizontal arrowhead, on the upper side of the axis.
                YImagenNormalTeoria = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + B / 2, Yorigen1, Yorigen, YFig)
                XImagenNormalTeoria = TransformarXenXprima(Xorigen + FactorCabrer * ProporcioMinWLetras, Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + B / 2 + (0.01 * FactorCabrer), Yorigen1, Yorigen, YFig)
                XLinea = TransformarXenXprima(Xorigen + FactorCabrer * ProporcioMinWLetras - (0.02 * FactorCabrer), Xorigen1, Xorigen, XFig)
                gr.DrawLine(PenRojo, CInt(XImagenNormalTeoria), CInt(YImagenNormalTeoria), CInt(XLinea), CInt(YImagenNormal))

                'fletxa de l'eix vertical
                YImagenNormalTeoria = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * ProporcioMinHLetras, Yorigen1, Yorigen, YFig)
                ' Vertical arrowhead: from the tip at y = 44.37, down 1.63 and 0.82 to the left;
                ' the next stroke goes 0.82 to the right.
                XImagenNormalTeoria = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G / 2, Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * ProporcioMinHLetras - (0.02 * FactorCabrer), Yorigen1, Yorigen, YFig)
                XLinea = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G / 2 - (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                gr.DrawLine(PenVerdeClaro, CInt(XImagenNormalTeoria), CInt(YImagenNormalTeoria), CInt(XLinea), CInt(YImagenNormal))

                ' Second stroke of the vertical arrowhead, to the right of the axis.
                YImagenNormalTeoria = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * ProporcioMinHLetras, Yorigen1, Yorigen, YFig)
                XImagenNormalTeoria = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G / 2, Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * ProporcioMinHLetras - (0.02 * FactorCabrer), Yorigen1, Yorigen, YFig)
                XLinea = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G / 2 + (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                gr.DrawLine(PenVerdeClaro, CInt(XImagenNormalTeoria), CInt(YImagenNormalTeoria), CInt(XLinea), CInt(YImagenNormal))

                'las lletras que representen els eixos
                Dim MyFont1 As New Font(New FontFamily("arial"), 12)
                ' 12-point Arial fonts, built anew on each call that reaches the drawing.
                Dim MyFont2 As New Font(New FontFamily("arial"), 12)
                Dim RojoBrush As Brush = Brushes.Red

                'L'Y
                Dim Letra As String = "Y"

                'dibujamos lletra y
                XImagenNormal = TransformarXenXprima(Xorigen + FactorCabrer * ProporcioMinWLetras + (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                ' DrawString puts the text's top-left corner at this point: just right of the
                ' horizontal axis tip and 0.015 × FactorReduccioPerCabrerO3 = 1.26 above the axis
                ' line.
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + B / 2 + (0.015 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Letra, MyFont1, RojoBrush, XImagenNormal, YImagenNormal)

                Dim VerdeClaroBrush As Brush = Brushes.YellowGreen

                'L'Z
                Dim Letra2 As String = "Z"

                'dibujamos lletra z
                XImagenNormal = TransformarXenXprima(Xorigen + FactorCabrer * AltJordySup + ((FactorCabrer * VoladisSup) - G) / 2 + G / 2 - (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                ' Top-left of the vertical axis letter, 0.82 left of the axis and 0.035 × 84.03 =
                ' 2.94 above its tip.
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * ProporcioMinHLetras + (0.035 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Letra2, MyFont2, VerdeClaroBrush, XImagenNormal, YImagenNormal)

                'els valors
                Dim MyFont5 As New Font(New FontFamily("arial"), 12)
                ' Gray brush and 12-point font shared by all the numeric labels below.
                Dim MyBrush5 As Brush = Brushes.Gray

                Dim Valor As String
                Dim Dada As String
                ' Dada and Valor are Strings, so each label is the number Val parsed, turned back
                ' into text by VB's implicit conversion: a box holding 40abc shows 40.
                Dada = Val(TextBox2.Text)
                'alçada
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (FactorCabrer * 0.1) + (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                ' The division by 2 applies to the whole top edge expression, which equals B, so
                ' the height label sits at y = B/2 + 1.26 = 21.26, just right of the height line
                ' at 51.73 + 0.82.
                YImagenNormal = TransformarYenYprima((Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2) / 2 + (0.015 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Dada, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)

                'amplada superior
                Valor = Val(TextBox1.Text)
                ' Top width label at x = F/2 − 0.018 × FactorCabrer = 15 − 1.47 and y = 48.57 +
                ' 0.038 × 84.03 = 51.76, above its dimension line.
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - G) / 2 - G / 2 - (0.018 * FactorCabrer), Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) + (0.038 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Valor, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)

                'espessor ànima
                Valor = Val(TextBox5.Text)
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - (Vx + 2 * I)) / 2 - (I + Vx / 2) - (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + (0.095 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Valor, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)

                'espessor ala superior
                Valor = Val(TextBox3.Text)
                ' Top flange thickness label right of its line: x = 43.57 + 1.47, y = B − S/2 +
                ' 0.018 × 84.03 = 38.5 + 1.51 = 40.01.
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (0.018 * FactorCabrer), Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 - ((S / 2) - (0.018 * FactorReduccioPerCabrerO3)), Yorigen1, Yorigen, YFig)
                gr.DrawString(Valor, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)

                'espessor ala inferior
                Valor = Val(TextBox4.Text)
                ' Bottom flange thickness label at the same x, y = V/2 + 0.01 × 84.03 = 2.84.
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) + (0.018 * FactorCabrer), Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + ((FactorReduccioPerCabrerO3 * ProporcioMinH) - B) / 2 + (V / 2) + (0.01 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Valor, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)

                'vol ala inferior
                Valor = Val(TextBox7.Text)
                ' Bottom overhang label over the middle of its span: x = (F + Vx)/2 + I/2 − 0.82 =
                ' 18 + 3.5 − 0.82 = 20.68, at the web label's height.
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - (Vx + 2 * I)) / 2 - (I / 2) - (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + (0.095 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Valor, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)

                'vol ala superior
                Valor = Val(TextBox6.Text)
                ' Top overhang label, placed from J: x = (F + Vx)/2 + J/2 − 0.82 = 18 + 6 − 0.82 =
                ' 23.18, y = 48.57 − 0.027 × 84.03 = 46.30, above the top overhang line at 43.53.
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - (Vx + 2 * J)) / 2 - (J / 2) - (0.01 * FactorCabrer), Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + (FactorReduccioPerCabrerO3 - (FactorReduccioPerCabrerO3 * FactorReduccio)) - (0.027 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Valor, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)

                'amplada inferior
                Valor = Val(TextBox9.Text)
                ' Bottom width label at x = F/2 − 0.012 × FactorCabrer = 14.02, y = −8.57 + 0.052
                ' × 84.03 = −4.20, between the web line at −3.53 and the bottom width line at
                ' −6.89.
                XImagenNormal = TransformarXenXprima(Xorigen + (FactorCabrer - (FactorCabrer * ProporcioDreta)) - ((FactorCabrer * VoladisSup) - (Vx + 2 * I)) / 2 - (I + Vx / 2) - (0.012 * FactorCabrer), Xorigen1, Xorigen, XFig)
                YImagenNormal = TransformarYenYprima(Yorigen + FactorReduccioPerCabrerO3 * NRep + (0.052 * FactorReduccioPerCabrerO3), Yorigen1, Yorigen, YFig)
                gr.DrawString(Valor, MyFont5, MyBrush5, XImagenNormal, YImagenNormal)
#End Region
            End If
        End If
    End Sub

    ''' <summary>
    ''' Linear map of [Xmin, Xmax] onto [0, Base]: Xmin gives 0, Xmax gives Base, and points outside
    ''' land off the window. Xmax must differ from Xmin. Example with Xmin = −20.10, Xmax = 61.53,
    ''' Base = 400: X = 0 gives 400 × 20.10/81.63 = 98.5.
    ''' </summary>
    Public Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        Dim Pendent As Double = Base / (Xmax - Xmin)
        Dim Desplaçament As Double = -(Base / (Xmax - Xmin)) * Xmin
        Return Pendent * X + Desplaçament
    End Function

    ''' <summary>
    ''' Maps [Ymin, Ymax] onto [Alçada, 0], flipping the axis so larger Y is higher on screen. The
    ''' slope simplifies to −Alçada/(Ymax − Ymin) and the offset to Alçada × Ymax/(Ymax − Ymin);
    ''' Ymax must be non-zero because of Ymin/Ymax, and must differ from Ymin. Example with Ymin =
    ''' −12.77, Ymax = 71.26, Alçada = 500: Y = 40 gives 186.0, Y = 0 gives 424.0.
    ''' </summary>
    Public Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double
        Dim Pendent As Double = -Alçada / ((1 - Ymin / Ymax) * Ymax)
        Dim Desplaçament As Double = Alçada / (1 - Ymin / Ymax)
        Return Pendent * Y + Desplaçament
    End Function

    ''' <summary>
    ''' Closes without any check; the m_Dada fields keep whatever the last DibuixarI call or Button1
    ''' stored.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        m_Cancelat = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once when the form loads: it locks the name when editing, derives both overhang boxes
    ''' from the widths and web, then draws.
    ''' </summary>
    Private Sub FrmSecI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When an existing section is being edited its name stays fixed.
        If m_EstemEditantI = True Then
            TextBox8.ReadOnly = True
        End If

        m_Carregat = True
        Dim AmpladaPeragut As Double
        Dim VoladaInf As Double

        'ens calculem l'amplada de l'ala inferior i superior
        AmpladaPeragut = (Val(TextBox1.Text) - Val(TextBox5.Text)) / 2
        ' InvariantCulture writes a period as decimal point, the only separator Val reads; a comma
        ' form such as 2,5 would read back as 2. Example: top width 30 and web 6 give 12.
        TextBox6.Text = AmpladaPeragut.ToString(CultureInfo.InvariantCulture)
        ' Bottom overhang from bottom width and web: 20 and 6 give 7.
        VoladaInf = (Val(TextBox9.Text) - Val(TextBox5.Text)) / 2
        TextBox7.Text = VoladaInf.ToString(CultureInfo.InvariantCulture)

        'dibuixem la figura inicial
        Me.Show()
        ' The form is shown before drawing so the sketch goes onto a window already on screen.
        DibuixarI()
    End Sub

    ''' <summary>
    ''' On Mono the drawing made in Load is wiped when the form is first painted, and nothing else
    ''' repaints it, so every Paint draws the section again, without warnings.
    ''' </summary>
    Private Sub FrmSecI_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' m_Pintant is True only for the length of this call, so Enter presses and warning closes
        ' still raise warnings.
        m_Pintant = True
        DibuixarI()
        m_Pintant = False
    End Sub

#Region "Dibujamos el perfil"
    ''' <summary>
    ''' Enter (Chr(13)) commits the box: the top overhang follows the new top width, then the sketch
    ''' is redrawn.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Top width 30 with web 6 gives (30 − 6)/2 = 12.
            Dim AmpladaPeragut As Double = (Val(TextBox1.Text) - Val(TextBox5.Text)) / 2
            TextBox6.Text = AmpladaPeragut.ToString(CultureInfo.InvariantCulture)

            DibuixarI()
        End If
    End Sub

    ''' <summary>
    ''' The height feeds no derived box, so Enter only redraws.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = Chr(13) Then
            DibuixarI()
        End If
    End Sub

    ''' <summary>
    ''' Top flange thickness feeds no derived box; Enter only redraws.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar = Chr(13) Then
            DibuixarI()
        End If
    End Sub

    ''' <summary>
    ''' Bottom flange thickness feeds no derived box; Enter only redraws.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = Chr(13) Then
            DibuixarI()
        End If
    End Sub

    ''' <summary>
    ''' The web enters both overhangs, so Enter here refreshes boxes 6 and 7 before the redraw.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = Chr(13) Then
            Dim VoladaInf As Double
            Dim AmpladaPeragut As Double = (Val(TextBox1.Text) - Val(TextBox5.Text)) / 2
            TextBox6.Text = AmpladaPeragut.ToString(CultureInfo.InvariantCulture)
            VoladaInf = (Val(TextBox9.Text) - Val(TextBox5.Text)) / 2
            TextBox7.Text = VoladaInf.ToString(CultureInfo.InvariantCulture)

            DibuixarI()
        End If
    End Sub

    ''' <summary>
    ''' A typed top overhang is drawn as J until the next Enter in box 1 or 5, or Button1,
    ''' overwrites it from the widths.
    ''' </summary>
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If e.KeyChar = Chr(13) Then
            DibuixarI()
        End If

    End Sub

    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        If e.KeyChar = Chr(13) Then
            DibuixarI()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every key, before that key's character reaches Text: with 2 in the box and a web of
    ''' 6, typing 0 sets box 7 to (2 − 6)/2 = −2. Enter leaves the text unchanged, so on Enter the
    ''' value matches the box: (20 − 6)/2 = 7.
    ''' </summary>
    Private Sub TextBox9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress
        Dim VoladaInf As Double = (Val(TextBox9.Text) - Val(TextBox5.Text)) / 2
        TextBox7.Text = VoladaInf.ToString(CultureInfo.InvariantCulture)
        If e.KeyChar = Chr(13) Then
            DibuixarI()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The overhangs are worked out again from the widths and the web, and the m_Dada fields are
    ''' read again from the boxes, so values typed without Enter are the ones checked and stored.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Widths 30 and 20 with web 6 give 12 and 7 here, replacing any hand-typed overhang before
        ' it is stored.
        TextBox6.Text = ((Val(TextBox1.Text) - Val(TextBox5.Text)) / 2).ToString(CultureInfo.InvariantCulture)
        TextBox7.Text = ((Val(TextBox9.Text) - Val(TextBox5.Text)) / 2).ToString(CultureInfo.InvariantCulture)
        m_Dada1 = Val(TextBox1.Text)
        m_Dada2 = Val(TextBox2.Text)
        m_Dada3 = Val(TextBox3.Text)
        m_Dada4 = Val(TextBox4.Text)
        m_Dada5 = Val(TextBox5.Text)
        m_Dada6 = Val(TextBox6.Text)
        m_Dada7 = Val(TextBox7.Text)
        m_Dada9 = Val(TextBox9.Text)
        ' Zero test first, on the same six boxes as DibuixarI; the range rules run only once all
        ' six are non-zero.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 Or Val(TextBox4.Text) = 0 Or Val(TextBox5.Text) = 0 Or Val(TextBox9.Text) = 0 Then
            'no has entrado data, acabamos
            FrmAvisDades = New FrmAvisDades
            ' Modal: execution waits here until the warning closes, and FrmAvisDades_FormClosing
            ' has filled one zero box by then. The click then ends without accepting, so another
            ' click is needed.
            FrmAvisDades.ShowDialog()
        ElseIf m_Dada1 < 10 Or m_Dada2 < 10 Or m_Dada9 < 10 Then
            ' AmpSup<10cm alçada<10cm AmpInf<10
            FrmAvis4 = New FrmAvis4
            ' Modal, and unlike the DibuixarI branch no Dada values are handed over;
            ' FrmAvis4_FormClosing corrects the first offending box.
            FrmAvis4.ShowDialog()
        ElseIf m_Dada3 < 2 Or m_Dada4 < 2 Or m_Dada5 < 2 Then
            'espessors menors de 2cm
            FrmAvis4 = New FrmAvis4

            ' Same warning form for thicknesses below 2; the correction raises the box to 2.
            FrmAvis4.ShowDialog()
        ElseIf m_Dada5 > m_Dada1 Or m_Dada5 > m_Dada9 Or m_Dada2 <= m_Dada3 + m_Dada4 Then
            'ànima més ampla que les ales o alçada insuficient
            FrmAvis4 = New FrmAvis4
            ' Web wider than a flange, or height not above S + V, for example height 10 with
            ' thicknesses 5 and 6.
            FrmAvis4.ShowDialog()
        ElseIf Me.TextBox8.Text = Nothing Then
            'finalment estudiem que hagi entrat el nombre del perfil
            FrmAvisNom = New FrmAvisNom
            ' VB's = treats Nothing as an empty string, so an empty name box lands here; the name
            ' is tested only after every dimension rule has passed.
            FrmAvisNom.ShowDialog()
        Else
            'podem accedir a la base de dades
            m_EsAcceptat = True
            ' Set before Close so the flag is already True while the form closes.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing a warning disposes it, so this redraw follows every warning, modeless or modal.
    ''' </summary>
    Private Sub FrmAvis4_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvis4.Disposed
        ' DibuixarI runs here with m_Pintant False, so if the corrected box still leaves a rule
        ' broken, a new FrmAvis4 opens for the next one.
        DibuixarI()
    End Sub

    ''' <summary>
    ''' FormClosing fires before disposal, so the box is rewritten here first and the redraw in
    ''' FrmAvis4_Disposed sees the new value.
    ''' </summary>
    Private Sub FrmAvis4_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvis4.FormClosing
        Dim Valor1 As Double = Val(TextBox1.Text)
        Dim Valor2 As Double = Val(TextBox2.Text)
        Dim Valor3 As Double = Val(TextBox3.Text)
        Dim Valor4 As Double = Val(TextBox4.Text)
        Dim Valor5 As Double = Val(TextBox5.Text)
        Dim Valor6 As Double = Val(TextBox6.Text)
        Dim Valor7 As Double = Val(TextBox7.Text)
        Dim Valor9 As Double = Val(TextBox9.Text)

        Dim NouValor As Double
        ' One box per close, in the checking order: minimum sizes of 10, then minimum thicknesses
        ' of 2, then the web against both widths, then the height against the two thicknesses.
        If Valor1 < 10 Then
            NouValor = 10
            ' Implicit Double-to-String conversion; 10 has no decimal part, so the current culture
            ' makes no difference to what Val reads back.
            TextBox1.Text = NouValor
            ' Keeps the top overhang in step with the new width; a web of 5 gives (10 − 5)/2 = 2.5.
            TextBox6.Text = ((Val(TextBox1.Text) - Val(TextBox5.Text)) / 2).ToString(CultureInfo.InvariantCulture)
        ElseIf Valor2 < 10 Then
            NouValor = 10
            TextBox2.Text = NouValor
        ElseIf Valor9 < 10 Then
            NouValor = 10
            TextBox9.Text = NouValor
            ' Bottom overhang follows the new bottom width: (10 − 6)/2 = 2 with a web of 6.
            TextBox7.Text = ((Val(TextBox9.Text) - Val(TextBox5.Text)) / 2).ToString(CultureInfo.InvariantCulture)
        ElseIf Valor3 < 2 Then
            NouValor = 2
            TextBox3.Text = NouValor
        ElseIf Valor4 < 2 Then
            NouValor = 2
            TextBox4.Text = NouValor
        ElseIf Valor5 < 2 Then
            NouValor = 2
            TextBox5.Text = NouValor
        ElseIf Valor1 < Valor5 Then
            ' Width set 5 above the web: a web of 35 with top width 30 makes the top width 40. Box
            ' 6 is not recomputed in this branch.
            NouValor = Valor5 + 5
            TextBox1.Text = NouValor.ToString(CultureInfo.InvariantCulture)
        ElseIf Valor9 < Valor5 Then
            NouValor = Valor5 + 5
            TextBox9.Text = NouValor.ToString(CultureInfo.InvariantCulture)
        ElseIf Valor2 <= Valor3 + Valor4 Then
            ' Height set 5 above the two thicknesses: thicknesses 5 and 6 with height 10 give 16.
            NouValor = Valor3 + Valor4 + 5
            TextBox2.Text = NouValor.ToString(CultureInfo.InvariantCulture)
        End If

    End Sub

    ''' <summary>
    ''' FrmAvisDades is opened with ShowDialog and disposes itself on close, which runs this redraw.
    ''' </summary>
    Private Sub FrmAvisDades_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisDades.Disposed
        ' If another required box is still zero, DibuixarI's zero guard makes this redraw do
        ' nothing and no further warning opens.
        DibuixarI()
    End Sub

    ''' <summary>
    ''' Fills the first zero box, in the order 1, 2, 3, 4, 5, 6, 7, 9, with a default; one box
    ''' changes per close.
    ''' </summary>
    Private Sub FrmAvisDades_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvisDades.FormClosing
        Dim NouValor As Double
        If Val(TextBox1.Text) = 0 Then
            NouValor = 10
            TextBox1.Text = NouValor
        ElseIf Val(TextBox2.Text) = 0 Then
            NouValor = 10
            TextBox2.Text = NouValor
        ElseIf Val(TextBox3.Text) = 0 Then
            ' Thickness defaults here are 5, while FrmAvis4_FormClosing raises a thin thickness to
            ' 2.
            NouValor = 5
            TextBox3.Text = NouValor
        ElseIf Val(TextBox4.Text) = 0 Then
            NouValor = 5
            TextBox4.Text = NouValor
        ElseIf Val(TextBox5.Text) = 0 Then
            NouValor = 5
            TextBox5.Text = NouValor
        ElseIf Val(TextBox6.Text) = 0 Then
            ' Box 6 gets the full difference: 30 and 6 give 24. Button1 replaces it with the
            ' halved value on its next click.
            NouValor = Val(TextBox1.Text) - Val(TextBox5.Text)
            TextBox6.Text = NouValor.ToString(CultureInfo.InvariantCulture)
        ElseIf Val(TextBox7.Text) = 0 Then
            ' Box 7 likewise gets the full difference: 20 and 6 give 14.
            NouValor = Val(TextBox9.Text) - Val(TextBox5.Text)
            TextBox7.Text = NouValor.ToString(CultureInfo.InvariantCulture)
        ElseIf Val(TextBox9.Text) = 0 Then
            NouValor = 10
            TextBox9.Text = NouValor
        End If
    End Sub

    ''' <summary>
    ''' Redraws once FrmAvisEditar is disposed; the sketch depends only on the boxes at that moment.
    ''' </summary>
    Private Sub FrmAvisEditar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisEditar.Disposed
        DibuixarI()
    End Sub

    ''' <summary>
    ''' The dimension rules had all passed before this warning, and the boxes cannot change while it
    ''' is modal, so the redraw finds them as they were.
    ''' </summary>
    Private Sub FrmAvisNom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisNom.Disposed
        DibuixarI()
    End Sub
End Class
