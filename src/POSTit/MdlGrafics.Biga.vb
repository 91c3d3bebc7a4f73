Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module MdlGrafics

    ''' <summary>
    ''' Redraws the whole beam on the active form from scratch. It draws span outlines and shaded
    ''' bands, supports, section views, the dimension line with node ticks, and span lengths. One of
    ''' m_FormulariPrincipalActivat or m_FormulariTendonsActivat must be True. The spans come from
    ''' ClasseTrams, but node types, tick positions and length labels read the module-level Nusos
    ''' and Trams, so ClasseTrams must hold the same spans as Trams. Node n sits at the start of
    ''' span n and the last node at the far end. That matches the spans only when Nusos has exactly
    ''' one entry more than there are spans.
    ''' </summary>
    Public Sub DibuixarTot(ByVal ClasseTrams As ClasseTram.CColTram)
        ' Every local below is a fresh variable on each call, since none is declared Static.
        ' Totals, running positions and chosen offsets therefore restart with each redraw and
        ' never depend on an earlier drawing. Several of them are reused by more than one loop,
        ' and each loop either sets them first or relies on the value the previous loop left, as
        ' noted where that happens.
        Dim i As Integer
        ' Sum of all span lengths read from ClasseTrams. It becomes the world width the beam
        ' occupies, and the horizontal scale and window origin are derived from it alone.
        Dim LongitudTotal As Double
        ' Largest span height found in ClasseTrams. It alone sets the vertical scale, so adding
        ' one deep span shrinks every other span on screen, and removing it enlarges them all.
        Dim AlcadaMaxima As Double
        ' Reused for three jobs: the current span's length in the span loop, the running tick
        ' position in the dimension-line loop, and each span's own length in the label loop. Each
        ' loop sets it before reading it, so a value left over from one loop never reaches the
        ' next.
        Dim LongitudActual As Double
        ' Height of one span during the maximum search only. The drawing loop computes the same
        ' height again into AlcadaTram, and the two must follow the same K1 rules.
        Dim AlcadaActual As Double

        ' World extent of the beam, total length and maximum height. The whole layout below comes
        ' from these two values plus fixed fractions, so nothing else about the spans affects the
        ' scale.
        Dim AlcadaGrafic As Double
        Dim LongitudGrafic As Double
        ' Further copies of the same two values. The scale and origin formulas read these names,
        ' while the span code reads LongitudGrafic and AlcadaGrafic. The beam-start expressions
        ' reduce to world 0 only because all of them are equal, so a change to one must reach the
        ' others.
        Dim LongitudCalcul, AlcadaCalcul As Double
        ' Pixel size passed to every coordinate conversion. Both values come from FrmPrincipal,
        ' whichever flag is set.
        Dim AmpleDisponible, AlcadaDisponible As Double
        Dim AlcadaDibuix, AmpleDibuix As Double
        ' World width and height of the whole form, not only of the beam. Every offset below,
        ' including margins, axes box, dimension line and labels, is written as a fraction of
        ' these two.
        Dim AmpleFormulari, AlcadaFormulari As Double

        ' Ytemp holds a pixel Y for the horizontal line being drawn. Ytemp2 holds a world distance
        ' below the reference line, chosen at middle nodes from the two neighbouring spans.
        Dim Ytemp, Ytemp2 As Double
        ' World coordinates of the form's edges. Every TransformarXenXprima and
        ' TransformarYenYprima call receives them as the window, together with the pixel extent,
        ' so all drawing shares one mapping.
        Dim XinicialdelDibuix, XfinaldelDibuix, YinicialdelDibuix, YfinaldelDibuix As Double
        ' Pixel endpoints for horizontal lines. Y1 is only used inside the tendons axes block.
        Dim X1, X2, Y1 As Double
        ' Pixel endpoints for vertical lines: span end caps, node ticks, and the sides of the
        ' tendons axes box.
        Dim XLinia, XLinia2, YLinia, YLinia2 As Double

        Dim PenBlackThin As New Pen(Color.AliceBlue)
        ' PenBlackBold draws the inner lines that separate the fill bands of K1 values 2, 3 and 4.
        ' Its colour is picked by the flag test further down.
        Dim PenBlackBold As Pen
        ' PenGreyBold, PenGreenBold and PenRedBold are created and used only inside the tendons
        ' axes block.
        Dim PenGreyBold As Pen
        ' PenBlueThin draws the dimension line and the node ticks. Its colour and width are set
        ' near the end, after the section views are drawn.
        Dim PenBlueThin As Pen = New Pen(Color.AliceBlue)
        Dim PenGreenBold As Pen
        Dim PenRedBold As Pen
        ' BrochaNuColor paints the span length labels. It is pointed at one of the shared Brushes
        ' members, which belong to the framework; this routine only selects them and does not
        ' dispose them.
        Dim BrochaNuColor As System.Drawing.Brush = Brushes.AliceBlue
        ' Each ratio is a world extent divided by the share of the window it should occupy, before
        ' the margin fractions are applied to reach the size of the whole form.
        Dim RatioSeccioX, RatioSeccioY As Double
        ' EscalaHoritzontal 0.9 times AmpleBase 0.9 gives 0.81. The beam is centred inside the 0.9
        ' base, which is why it runs from 0.095 to 0.905 of the form width.
        Dim EscalaVertical, EscalaHoritzontal As Double
        Dim AlcadaGraficSeccio, AmpleGraficSeccio As Double

        ' Blue pen for the X axis line of the tendons block.
        Dim PenDibuix As Pen

        ' Three brushes for the translucent fills, lightest to darkest. They are created once per
        ' call and recoloured in place by setting Color below, so every FillRegion call sees the
        ' alpha chosen for the active form.
        Dim BrushColor, BrushColor2, BrushColor3 As SolidBrush
        BrushColor = New SolidBrush(Color.AliceBlue)
        BrushColor2 = New SolidBrush(Color.AliceBlue)
        BrushColor3 = New SolidBrush(Color.AliceBlue)
        ' ARGB values for the three brushes, held only until they are assigned.
        Dim ColorBrocha, ColorBrocha2, ColorBrocha3 As Color
        ' Layout fractions of the form: the left margin, the base width given to the beam, and the
        ' lower and upper vertical shares used both in the scale and in the offsets.
        Dim MargeHoritzontalEsquerra, AmpleBase, MargeVerticalInferior, MargeVerticalSuperior As Double

        ' Corners of the band being filled. PointF is a structure, so each New PointF resets a
        ' corner to (0, 0) before its X and Y are set from the conversions.
        Dim PuntSeccio1, PuntSeccio2, PuntSeccio3, PuntSeccio4 As PointF
        ' A path and a region are rebuilt for every band and disposed right after its fill, so no
        ' shape carries over from one band to the next.
        Dim CamiSeccio As System.Drawing.Drawing2D.GraphicsPath
        Dim RegioSeccio As Region

        ' World offset on the + side of the reference line for the upper edge chosen at a middle
        ' node when placing upper columns.
        Dim CentreTemp As Double
        ' Height of the span or section being processed: K2 / 100, K3 / 100 or a fixed 0.3,
        ' according to K1.
        Dim AlcadaTram As Double
        ' Height of span n − 1 in the middle-node code, read with the same K1 rules as AlcadaTram.
        Dim AlcadaN As Double

        ' Distance from the reference line to the + side edge of the current span. It comes from
        ' CentreDeGravetatZ / 100, or is fixed at half the height when K1 is 6.
        Dim CentreCosInferior As Double
        ' Set equal to CentreCosInferior after each section read. The drawing code uses this name
        ' wherever it needs the + side edge.
        Dim CentreCosSuperior As Double
        ' Distance from the reference line to the − side edge: AlcadaTram minus CentreCosInferior.
        Dim CentreCos As Double
        ' + side offset of span n − 1 in the middle-node code, the counterpart of
        ' CentreCosInferior, which holds span n's offset there.
        Dim CentreCosSuperior2 As Double

        ' − side depths of the two spans that meet at a middle node: SeccioLn1 for span n − 1 and
        ' SeccioLni1 for span n.
        Dim SeccioLn1, SeccioLni1 As Double
        ' Running world X of a span or node start. Each pass that walks the spans after the
        ' outline loop resets it, so the value left by one pass never shifts the next.
        Dim Stemp As Double
        ' Fraction of AlcadaDisponible used to nudge a column left at a middle node where the two
        ' spans give the same edge.
        Dim Order As Double

        ' Pixel anchor of a support, passed straight to the node helpers. YNusInferior and
        ' YNusSuperior are the two anchors when one node gets both columns.
        Dim XNus, YNus, YNusInferior, YNusSuperior As Double
        ' Pixel Y of the − side edges (YNusN, YNusNi) and of the + side edges (YCentreN,
        ' YCentreNi) of spans n − 1 and n. They are compared to decide which span a support
        ' follows.
        Dim YNusN, YNusNi, YCentreN, YCentreNi As Double
        ' Pixel position of a text's top-left corner, used for the Y axis label and the span
        ' length labels.
        Dim CoordenadesXdelTexte, CoordenadesYdelTexte As Double

        ' If neither flag is set, none of these branches runs and all three brushes keep the
        ' AliceBlue they were created with.
        If m_FormulariPrincipalActivat = True Then
            ' On the main form the three fills use alpha 40, 70 and 100 on the same grey. On the
            ' tendons form each is 25 lower: 15, 45 and 75. BrushColor is the lightest band, and
            ' BrushColor3 is the darkest and also the one used for whole sections.
            ColorBrocha = Color.FromArgb(40, 100, 100, 100)
            ' Setting Color on an existing SolidBrush changes that brush, so the same object
            ' serves both forms without creating a new brush per branch.
            BrushColor.Color = ColorBrocha

            ColorBrocha2 = Color.FromArgb(70, 100, 100, 100)
            BrushColor2.Color = ColorBrocha2

            ColorBrocha3 = Color.FromArgb(100, 100, 100, 100)
            BrushColor3.Color = ColorBrocha3

        ElseIf m_FormulariTendonsActivat = True Then
            ColorBrocha = Color.FromArgb(15, 100, 100, 100)
            BrushColor.Color = ColorBrocha

            ColorBrocha2 = Color.FromArgb(45, 100, 100, 100)
            BrushColor2.Color = ColorBrocha2

            ColorBrocha3 = Color.FromArgb(75, 100, 100, 100)
            BrushColor3.Color = ColorBrocha3
        End If

        ' Grafic1 is the only surface drawn on. If neither flag is set, it keeps whatever it held
        ' before this call.
        If m_FormulariPrincipalActivat = True Then
            ' Grafic1 is declared outside this routine and outlives the call. The surface from the
            ' previous drawing is disposed before a new one replaces it.
            If Grafic1 IsNot Nothing Then Grafic1.Dispose()
            ' Every later Draw and Fill call goes through this one Graphics object, so the chosen
            ' flag decides the form that receives the whole drawing.
            Grafic1 = FrmPrincipal.CreateGraphics

        ElseIf m_FormulariTendonsActivat = True Then
            If Grafic1 IsNot Nothing Then Grafic1.Dispose()
            Grafic1 = FrmTendons.CreateGraphics

        End If

        'Cerquem l'alçada màxima
        Dim m As Integer = CInt(ClasseTrams.ComptarNumeroDeTrams)
        ' Heights must be read exactly as in the drawing loop: K2 / 100 when K1 is 5, a fixed 0.3
        ' when K1 is 6, and K3 / 100 otherwise. If the two rules differ, AlcadaMaxima no longer
        ' fits the spans drawn. Starting at 0 means a negative height never becomes the maximum.
        AlcadaMaxima = 0
        ' Indexes run from 0 to count − 1, the same zero-based access that every later loop uses
        ' on both span collections.
        For i = 0 To m - 1

            ' LongitudTotal starts from the zero default of a local Double, and this loop is its
            ' only writer. As LongitudGrafic it places the last node and both ends of the
            ' dimension line.
            LongitudTotal += ClasseTrams.EntrarDinsDelComponentDeLaColeccio(i).Longitud

            'Verificació alçada del tram
            With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(i).Seccio
                ' Inside this With block only .K1 goes through the With reference. K2 and K3 are
                ' read by calling EntrarDinsDelComponentDeLaColeccio again, once per value.
                If .K1 = 5 Then
                    AlcadaActual = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K2 / 100
                ElseIf .K1 = 6 Then
                    AlcadaActual = 0.3
                Else
                    AlcadaActual = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K3 / 100
                End If
            End With
            ' Strict greater-than keeps the first of several equal heights. Only the value is
            ' stored, so which span supplied it does not matter.
            If AlcadaActual > AlcadaMaxima Then

                AlcadaMaxima = AlcadaActual
            End If
        Next

        ' From here the totals are read through LongitudGrafic and AlcadaGrafic. LongitudTotal and
        ' AlcadaMaxima are not read again.
        LongitudGrafic = LongitudTotal
        AlcadaGrafic = AlcadaMaxima

        'obtenim l'alçada i ample del formulari on dibuixem
        AmpleDisponible = FrmPrincipal.Size.Width
        ' Size is FrmPrincipal's outer size, title bar and borders included, and it is used for
        ' both forms. The tendons drawing is therefore laid out on the main window's dimensions.
        AlcadaDisponible = FrmPrincipal.Size.Height

        ' These fractions set the window size as well as the margins. AmpleBase and
        ' MargeVerticalInferior also divide in the scale, and EscalaVertical and EscalaHoritzontal
        ' appear only through those quotients. Changing any of them moves everything below,
        ' including the dimension line and the tendons axes, which use fixed multiples of
        ' AlcadaFormulari and AmpleFormulari.
        MargeVerticalSuperior = 0.52 'en percentatge, respecte l'espai disponible
        ' Left margin as a fraction of the form width. Together with AmpleBase it places the beam,
        ' and it also places the tendons axes box inside the margin.
        MargeHoritzontalEsquerra = 0.05
        ' Width fraction given to the beam base. The beam itself takes EscalaHoritzontal of it,
        ' 0.81 of the form in all, centred inside the base.
        AmpleBase = 0.9

        ' Vertical fraction that holds the spans. The tallest span takes EscalaVertical of it.
        MargeVerticalInferior = 0.4
        EscalaVertical = 0.3
        EscalaHoritzontal = 0.9

        If m_FormulariPrincipalActivat = True Then
            ' The bold pen is black on the main form and grey on the tendons form, and its width
            ' stays 1. On the main form it is identical to PenBlackThin, so bold and thin lines
            ' look the same there; on the tendons form they differ only in colour.
            PenBlackBold = New Pen(Color.Black)
            PenBlackBold.Width = 1.0F

            ' PenBlackThin is black in both branches. It draws each span's edges and its two end
            ' caps.
            PenBlackThin = New Pen(Color.Black)
            PenBlackThin.Width = 1.0F

        ElseIf m_FormulariTendonsActivat = True Then
            PenBlackBold = New Pen(Color.Gray)
            PenBlackBold.Width = 1.0F

            PenBlackThin = New Pen(Color.Black)
            PenBlackThin.Width = 1.0F

        End If

        ' Clears the whole target form before anything is drawn. A surface from CreateGraphics
        ' keeps nothing, so any repaint of the form erases this drawing, and the routine must run
        ' again to restore it.
        Grafic1.Clear(Color.White)

        'Creo els valors màxims corresponents al dibuix
        AlcadaDibuix = 1 - MargeVerticalSuperior - MargeVerticalInferior
        AmpleDibuix = 1 - MargeHoritzontalEsquerra - AmpleBase

        ' LongitudCalcul and AlcadaCalcul feed the scale and the window origin. They equal
        ' LongitudGrafic and AlcadaGrafic, and that equality is what lets the beam-start X and the
        ' reference-line Y reduce to simple world values below.
        LongitudCalcul = LongitudGrafic
        AlcadaCalcul = AlcadaGrafic

        ' Example: AlcadaCalcul 0.6 gives RatioSeccioY 2, and then AlcadaFormulari 2 / 0.4 = 5,
        ' the value used in the worked example further down.
        RatioSeccioY = AlcadaCalcul / EscalaVertical
        ' Example: LongitudCalcul 18 gives RatioSeccioX 20, and then AmpleFormulari 20 / 0.9 ≈
        ' 22.22.
        RatioSeccioX = LongitudCalcul / EscalaHoritzontal

        ' AmpleFormulari works out to LongitudCalcul / (EscalaHoritzontal × AmpleBase) = L / 0.81,
        ' and AlcadaFormulari to AlcadaCalcul / (EscalaVertical × MargeVerticalInferior) = H /
        ' 0.12. So the tallest span covers 12% of the window height. The two axes are scaled
        ' independently, so heights are not drawn to the scale of lengths. With no spans, or with
        ' all lengths or all heights 0, one of these is 0 and every later conversion receives a
        ' window of zero extent.
        AmpleFormulari = RatioSeccioX / AmpleBase
        ' AlcadaFormulari × MargeVerticalInferior equals RatioSeccioY, so the band that holds the
        ' spans is AlcadaGrafic / EscalaVertical tall in world units.
        AlcadaFormulari = RatioSeccioY / MargeVerticalInferior

        'Calculem els màrgens
        XinicialdelDibuix = 0 - MargeHoritzontalEsquerra * AmpleFormulari - (AmpleFormulari * AmpleBase - LongitudCalcul) / 2
        ' Y uses the same construction. YinicialdelDibuix + AlcadaFormulari *
        ' MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 is
        ' 0, and spans are drawn about the reference line at world Y = AlcadaGrafic / 2. That line
        ' lies 0.72 × AlcadaFormulari from YinicialdelDibuix and 0.28 × AlcadaFormulari from
        ' YfinaldelDibuix. Example: AlcadaGrafic 0.6 gives AlcadaFormulari 5, YinicialdelDibuix
        ' -3.3, YfinaldelDibuix 1.7 and the reference line at 0.3.
        YinicialdelDibuix = 0 - MargeVerticalSuperior * AlcadaFormulari - (AlcadaFormulari * MargeVerticalInferior - AlcadaCalcul) / 2

        ' The beam-start expression used everywhere below, XinicialdelDibuix + AmpleFormulari ×
        ' MargeHoritzontalEsquerra + (AmpleFormulari × AmpleBase − LongitudGrafic) / 2, cancels to
        ' world X 0. Span and node positions are therefore plain running lengths from 0 to
        ' LongitudGrafic. Example: L 18 gives XinicialdelDibuix ≈ −2.11 and XfinaldelDibuix ≈
        ' 20.11.
        XfinaldelDibuix = XinicialdelDibuix + AmpleFormulari
        YfinaldelDibuix = YinicialdelDibuix + AlcadaFormulari

        ' This is tested on its own, not as part of the chain above. The axes are drawn whenever
        ' the tendons flag is set, even if the main-form flag is set as well.
        If m_FormulariTendonsActivat = True Then

            ' Blue pen for the X axis line; every axes pen here has width 1.
            PenDibuix = New Pen(Color.Blue)
            PenDibuix.Width = 1.0F

            PenRedBold = New Pen(Color.Red)
            PenRedBold.Width = 1.0F

            PenGreenBold = New Pen(Color.YellowGreen)
            PenGreenBold.Width = 1.0F

            ' PenGreyBold is created black and outlines the axes box.
            PenGreyBold = New Pen(Color.Black)
            PenGreyBold.Width = 1.0F

            'Dibuixem eixos cartesians
            AmpleGraficSeccio = 0.83
            AlcadaGraficSeccio = 0.22

            ' The axes box is centred at YinicialdelDibuix + 0.92 × AlcadaFormulari, which is 0.08
            ' × AlcadaFormulari from YfinaldelDibuix. It reaches ±0.05 from there, stopping 0.03
            ' short of that edge. In X it spans 0.01 to 0.07 × AmpleFormulari from
            ' XinicialdelDibuix, ending before the beam, which starts at 0.095.
            Y1 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            ' Left side of the box, 0.01 × AmpleFormulari from XinicialdelDibuix. Y1 from the
            ' previous statement is the box's +0.05 edge.
            X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            ' Right side at MargeHoritzontalEsquerra + 0.02, that is 0.07 × AmpleFormulari. With
            ' the 22.22 example that is about 1.56 world units from XinicialdelDibuix, while the
            ' beam starts about 2.11 from it, so the box stays clear of the beam.
            X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + AmpleFormulari * 0.02, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            ' The four border lines and the filled rectangle below use the same two X values and
            ' the same ±0.05 Y offsets. Change them together to keep the outline on the fill.
            Grafic1.DrawLine(PenGreyBold, CType(X1, Integer), CType(Y1, Integer), CType(X2, Integer), CType(Y1, Integer))

            ' The same two X values, now on the −0.05 side, give the box's other horizontal edge.
            Y1 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior - AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            ' X1 and X2 are recomputed with the same expressions as before, so their values do not
            ' change.
            X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + AmpleFormulari * 0.02, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            Grafic1.DrawLine(PenGreyBold, CType(X1, Integer), CType(Y1, Integer), CType(X2, Integer), CType(Y1, Integer))

            ' The left vertical side joins the −0.05 and +0.05 edges at the 0.01 position.
            XLinia2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior - AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            ' The four border lines are drawn before the fill, so the translucent rectangle is
            ' painted over them and tints them.
            Grafic1.DrawLine(PenGreyBold, CType(XLinia2, Integer), CType(YLinia, Integer), CType(XLinia2, Integer), CType(YLinia2, Integer))

            ' The right vertical side is at 0.07, the same X as X2 above.
            XLinia2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + AmpleFormulari * 0.02, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior - AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            Grafic1.DrawLine(PenGreyBold, CType(XLinia2, Integer), CType(YLinia, Integer), CType(XLinia2, Integer), CType(YLinia2, Integer))

            'Dibuixem un rectangle sota el tram
            Dim RectangleColor As Color = System.Drawing.Color.FromArgb(40, 240, 160, 180)
            ' Translucent fill at alpha 40 over RGB 240, 160, 180, created on each call.
            Dim RectangleBrush As New SolidBrush(RectangleColor)
            ' This path traces the same four corners as the border lines, so the fill covers
            ' exactly the outlined box.
            Dim RectGP As New System.Drawing.Drawing2D.GraphicsPath
            Dim coord As New PointF
            Dim coord2 As New PointF
            Dim coord3 As New PointF
            Dim coord4 As New PointF
            Dim reg As Region

            ' coord is the 0.01 corner on the +0.05 side. coord2, coord3 and coord4 go round in
            ' order, ending on the −0.05 side at 0.01, so the four points never cross.
            coord.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            coord.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

            coord2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + AmpleFormulari * 0.02, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            coord2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

            coord3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + AmpleFormulari * 0.02, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            coord3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior - AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

            coord4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            coord4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior - AlcadaFormulari * 0.05, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

            ' Consecutive segments share endpoints, so the path forms one closed outline whose
            ' interior the region fills.
            RectGP.AddLine(coord, coord2)
            RectGP.AddLine(coord2, coord3)
            RectGP.AddLine(coord3, coord4)
            RectGP.AddLine(coord4, coord)
            ' A Region built from the path covers its interior, and FillRegion blends the brush
            ' using its alpha.
            reg = New Region(RectGP)
            Grafic1.FillRegion(RectangleBrush, reg)
            ' The region and the path are disposed as soon as the fill is done; nothing later
            ' reads them.
            reg.Dispose()
            RectGP.Dispose()

            ' The axes origin is 0.035 × AmpleFormulari from XinicialdelDibuix, on the box's
            ' centre line. The blue line runs to 0.06, and the green line runs 0.036 ×
            ' AlcadaFormulari from the centre line.
            Y1 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01 + AmpleFormulari * MargeHoritzontalEsquerra / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + AmpleFormulari * 0.01, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            Grafic1.DrawLine(PenDibuix, CType(X1, Integer), CType(Y1, Integer), CType(X2, Integer), CType(Y1, Integer))

            XLinia2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01 + AmpleFormulari * MargeHoritzontalEsquerra / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            ' The green line runs 0.036 × AlcadaFormulari from the centre line toward the box's
            ' +0.05 edge and stops 0.014 short of it.
            YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + AlcadaFormulari * 0.036, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            Grafic1.DrawLine(PenGreenBold, CType(XLinia2, Integer), CType(YLinia, Integer), CType(XLinia2, Integer), CType(YLinia2, Integer))

            XLinia = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01 + AmpleFormulari * MargeHoritzontalEsquerra / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            ' The red line is offset by a fixed 20 pixels on both screen axes after conversion.
            ' Unlike the blue and green lines, it keeps its length when the form or the beam
            ' changes size.
            XLinia2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01 + AmpleFormulari * MargeHoritzontalEsquerra / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible) - 20
            YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) + 20
            ' In GDI+ pixel Y grows downward, so the red line runs from the origin down and to the
            ' left, 20 pixels on each axis.
            Grafic1.DrawLine(PenRedBold, CType(XLinia, Integer), CType(YLinia, Integer), CType(XLinia2, Integer), CType(YLinia2, Integer))

            'DIBUIXEM ELS EIXOS CARTESIANS

            Dim Eixos As New Font(New FontFamily("arial"), 8)
            ' Three identical Arial fonts of size 8. The Font(FontFamily, Single) constructor
            ' measures the size in points.
            Dim EixosY As New Font(New FontFamily("arial"), 8)
            Dim EixosZ As New Font(New FontFamily("arial"), 8)

            Dim BrochaEixosX As System.Drawing.Brush = Brushes.Blue
            Dim TextEixosX As String = "X"
            Dim CoordenadesXdelTexteEixosX As Double
            Dim CoordenadesYdelTexteEixosX As Double

            ' Each label sits just past the end of its line. X is 0.001 × AmpleFormulari past the
            ' blue end, Y is 25 pixels out against the 20 of the red line, and Z is 0.01 ×
            ' AlcadaFormulari past the green end. The label brushes match the pen colours of their
            ' lines.
            CoordenadesXdelTexteEixosX = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + AmpleFormulari * 0.01 + 0.001 * AmpleFormulari, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            ' The X label sits 0.0075 × AlcadaFormulari on the + side of the box's centre line,
            ' just off the blue line it names.
            CoordenadesYdelTexteEixosX = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + 0.0075 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            ' DrawString anchors the text's top-left corner at the computed point, so the letter
            ' extends right and down from it in pixels.
            Grafic1.DrawString(TextEixosX, Eixos, BrochaEixosX, CoordenadesXdelTexteEixosX, CoordenadesYdelTexteEixosX)

            Dim BrochaEixosY As System.Drawing.Brush = Brushes.Red
            Dim TextEixosY As String = "Y"

            CoordenadesXdelTexte = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01 + AmpleFormulari * MargeHoritzontalEsquerra / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible) - 25
            CoordenadesYdelTexte = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) + 25
            Grafic1.DrawString(TextEixosY, EixosY, BrochaEixosY, CoordenadesXdelTexte, CoordenadesYdelTexte)

            Dim BrochaEixosZ As System.Drawing.Brush = Brushes.YellowGreen
            Dim TextEixosZ As String = "Z"
            Dim CoordenadesXdelTexteEixosZ As Double
            Dim CoordenadesYdelTexteEixosZ As Double

            ' Z is shifted 0.005 × AmpleFormulari right of the origin, so the letter sits beside
            ' the green line rather than on top of it.
            CoordenadesXdelTexteEixosZ = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * 0.01 + AmpleFormulari * MargeHoritzontalEsquerra / 2 + 0.005 * AmpleFormulari, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            CoordenadesYdelTexteEixosZ = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + AlcadaFormulari * MargeVerticalInferior + AlcadaFormulari * 0.036 + 0.01 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            Grafic1.DrawString(TextEixosZ, EixosZ, BrochaEixosZ, CoordenadesXdelTexteEixosZ, CoordenadesYdelTexteEixosZ)

        End If

        ' k holds a span count, p a span index, n a node index and ptotal the node count. k and
        ' ptotal are read again before each later loop that uses them.
        Dim k As Integer
        Dim p As Integer
        Dim n As Integer
        Dim ptotal As Integer

        ' The outline loop and the section-view loop count and read spans in ClasseTrams; the
        ' ticks and length labels further down use Trams.
        k = CInt(ClasseTrams.ComptarNumeroDeTrams)
        ' Each span is drawn in three steps: outline lines that depend on K1, two vertical end
        ' caps, and translucent fills. The p = 0 branch is the p > 0 branch with Stemp left out.
        ' Any change to one has to be copied to the other.
        For p = 0 To k - 1

            'dibuixem la secció

            With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio

                ' Each outline runs from CentreCosSuperior on the positive side of the reference
                ' line to CentreCos on the negative side, and the two add up to AlcadaTram. Spans
                ' of different height therefore line up on their CentreDeGravetatZ offset, not on
                ' a shared edge. Example: K3 = 50 and CentreDeGravetatZ = 20 give AlcadaTram 0.5,
                ' with one edge 0.2 on the positive side and the other 0.3 on the negative side.
                ' Heights use the same rule as the maximum-height loop.
                If .K1 = 5 Then

                    ' For K1 = 5 the height is K2 / 100 and the + side offset is CentreDeGravetatZ
                    ' / 100; the − side depth is whatever height remains.
                    AlcadaTram = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K2 / 100
                    ' Every K1 branch sets LongitudActual, so each span has its own length before
                    ' any line of it is drawn.
                    LongitudActual = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Longitud
                    CentreCosInferior = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.CentreDeGravetatZ / 100)
                    CentreCosSuperior = CentreCosInferior
                    ' Example: K2 40 and CentreDeGravetatZ 15 give AlcadaTram 0.4,
                    ' CentreCosSuperior 0.15 and CentreCos 0.25.
                    CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                ' The values 0.3 and 0.15 are repeated in the maximum-height loop and in every
                ' node block, where they appear as AlcadaTram / 2. All copies must agree, or
                ' supports stop touching the span edges.
                ElseIf .K1 = 6 Then
                    ' K1 = 6 ignores the stored section values for its height: it uses a fixed
                    ' 0.3, split evenly into 0.15 on each side of the reference line.
                    AlcadaTram = 0.3
                    LongitudActual = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Longitud
                    CentreCosInferior = 0.15
                    CentreCosSuperior = CentreCosInferior
                    CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                Else
                    ' Every K1 other than 5 and 6 takes its height from K3 / 100. That includes
                    ' values outside 1 to 6, which have no outline or fill branch below, so such a
                    ' span gets only its two end caps.
                    AlcadaTram = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K3 / 100
                    LongitudActual = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Longitud
                    CentreCosInferior = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.CentreDeGravetatZ / 100)
                    CentreCosSuperior = CentreCosInferior
                    CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                End If
            End With

            If p = 0 Then
                ' K1 = 1 draws just the two span edges, a thin line at the + side edge and one at
                ' the − side edge, with no inner bold line.
                If ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 1 Then

                    'Creo les poligonals de l'acer
                    'Secció rectangular
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' Because the beam start reduces to world 0, X1 is the pixel of world X 0 and
                    ' X2 that of LongitudActual. Example: AlcadaGrafic 0.6, K3 50 and
                    ' CentreDeGravetatZ 20 put this edge at world Y 0.5, with the reference line
                    ' at 0.3.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' CType to Integer rounds half to even. It throws OverflowException for a
                    ' coordinate that is NaN or outside the Integer range, and that ends the
                    ' drawing at this point.
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' Ytemp is reused and now holds the − side edge at reference − CentreCos; with
                    ' the example values that is world Y 0.0.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 2 Then

                    ' RadiNu is declared inside each branch that needs it, so each K1 block keeps
                    ' its own copy and no value crosses between spans.
                    Dim RadiNu As Double
                    ' RadiNu is measured from the +CentreCosSuperior edge. The bold line marks
                    ' where the first fill band ends, and the fill code below reads K5 again and
                    ' must use the same divisor.
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    'Creo les poligonals de l'acer
                    'Secció circular
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' The thin + side edge comes first, exactly as for K1 = 1.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    ' A bold line RadiNu in from the + side edge. Example: CentreCosSuperior 0.2
                    ' and K5 5 put it at reference + 0.15.
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' This inner line uses PenBlackBold rather than PenBlackThin, which gives it
                    ' the grey colour on the tendons form.
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' The − side edge closes the outline; with CentreCos 0.3 it sits at reference
                    ' − 0.3.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 3 Then

                    'Creo les poligonals de l'acer
                    'Secció circular buida
                    Dim RadiNu As Double
                    ' NouEspessor is read from K7 for this K1, while the K1 = 4 branch reads K8
                    ' into a variable of the same name.
                    Dim NouEspessor As Double

                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    ' The second bold line sits NouEspessor (K7 / 100) beyond the first, so the
                    ' bold lines are RadiNu and RadiNu + NouEspessor from the +CentreCosSuperior
                    ' edge.
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K7 / 100
                    ' This K1 draws four horizontal lines: the thin + side edge, two bold lines,
                    ' and then the thin − side edge.
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'Afegim el radi exterior
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' Example: CentreCosSuperior 0.2, K5 5 and K7 10 put the two bold lines at
                    ' reference + 0.15 and reference + 0.05.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'Afegim el radi interior
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreCosSuperior - RadiNu - NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' This line sits RadiNu + NouEspessor in from the + side edge, the same Y as
                    ' the boundary between the medium and dark fill bands below.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 - CentreCos), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' The − side edge is drawn last. The lines are all horizontal and parallel, so
                    ' their drawing order does not change the result.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 4 Then

                    'Creo les poligonals de l'acer
                    'Secció en U
                    Dim RadiNu As Double
                    Dim NouEspessor As Double
                    ' Example: CentreCos 0.3 and K8 8 put this branch's second bold line at
                    ' reference − 0.22, 0.08 in from the − side edge.
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    ' Here the second bold line is measured from the other edge. NouEspessor,
                    ' taken from K8 and not K7, is added to the -CentreCos edge.
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K8 / 100

                    'Creo les poligonals corresponents a l'aleta superior

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' The thin + side edge comes first, as in the other K1 blocks.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    ' A bold line RadiNu in from the + side edge, by the same rule as K1 values 2
                    ' and 3.
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'Creo les poligonals corresponents a l'aleta inferior

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 - CentreCos + NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' The second bold line is NouEspessor in from the − side edge; the expression
                    ' adds NouEspessor to −CentreCos.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' The thin − side edge closes this outline.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 5 Then

                    'Secció tub
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' K1 values 5 and 6 draw only the two edges, like K1 = 1; only their height
                    ' rules above differ.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 6 Then

                    'Secció cajon
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' K1 = 6 edges always fall 0.15 on each side of the reference line, because
                    ' its offsets are fixed.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))
                End If

                'Tanquem els extrems del tram
                XLinia = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                ' End caps use PenBlackThin for every K1. This one joins the − side edge to the +
                ' side edge at the span start.
                YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                Grafic1.DrawLine(PenBlackThin, CType(XLinia, Integer), CType(YLinia, Integer), CType(XLinia, Integer), CType(YLinia2, Integer))

                ' The closing cap is at LongitudActual, the span's far end.
                XLinia = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                Grafic1.DrawLine(PenBlackThin, CType(XLinia, Integer), CType(YLinia, Integer), CType(XLinia, Integer), CType(YLinia2, Integer))

                'Omplim la secció
                If ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 1 Then
                    ' Each region is closed by the four AddLine calls in the order 1-2-3-4-1.
                    ' Corners 1 and 4 are on the span start and corners 2 and 3 on its end. The
                    ' bands of one span only share boundary lines, so their fill order does not
                    ' change the colours.
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    ' New Region() with no argument is an infinite region. It is disposed before
                    ' any use, and only the region built from the path is filled.
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    ' Releases the placeholder region before the variable is pointed at the region
                    ' built from the path.
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    ' K1 = 1 fills the whole outline, from the + side edge to the − side edge,
                    ' with BrushColor3.
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    ' Both GDI+ objects are released before the next span builds its own.
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 2 Then
                    ' This fills two bands: BrushColor from the +CentreCosSuperior edge to RadiNu,
                    ' and BrushColor3 from there to the -CentreCos edge. They meet on the bold
                    ' line drawn above. Example: AlcadaTram 0.5 and K5 5 give 0-0.05 light and
                    ' 0.05-0.5 dark.
                    Dim RadiNu As Double
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' First band, light: corners 1 and 2 lie on the + side edge, and corners 3 and
                    ' 4 on the bold line at CentreCosSuperior − RadiNu.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    ' The second band starts at the Y where the first ended, so the two share one
                    ' boundary and do not overlap.
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Dark band, from the bold line down to the − side edge at −CentreCos.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 3 Then
                    Dim RadiNu As Double
                    Dim NouEspessor As Double
                    ' This fills three bands, light, medium and dark: from the +CentreCosSuperior
                    ' edge to RadiNu, from RadiNu to RadiNu + NouEspessor, and from there to the
                    ' -CentreCos edge. Example: K5 5, K7 10 and AlcadaTram 0.5 give 0-0.05,
                    ' 0.05-0.15 and 0.15-0.5. This assumes RadiNu + NouEspessor is not more than
                    ' AlcadaTram. Larger values carry the medium band past the -CentreCos line.
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K7 / 100
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Light band, from the + side edge to RadiNu in.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Medium band, painted with BrushColor2, from RadiNu to RadiNu + NouEspessor
                    ' in from the + side edge. Example: reference + 0.15 to reference + 0.05 with
                    ' CentreCosSuperior 0.2.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu - NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu - NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor2, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Dark band, from RadiNu + NouEspessor to the − side edge; with the example
                    ' values, reference + 0.05 to reference − 0.3.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu - NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu - NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 4 Then
                    Dim RadiNu As Double
                    Dim NouEspessor As Double
                    ' This fills a light band RadiNu deep at the +CentreCosSuperior edge, a light
                    ' band NouEspessor deep at the -CentreCos edge, and a dark band between them.
                    ' Example: AlcadaTram 0.5, K5 5 and K8 8 give 0-0.05 light, 0.05-0.42 dark and
                    ' 0.42-0.5 light.
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K8 / 100
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Light band at the + side edge, from CentreCosSuperior to CentreCosSuperior −
                    ' RadiNu.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Dark middle band, from the RadiNu line to the line NouEspessor in from the −
                    ' side edge. With CentreCosSuperior 0.2, CentreCos 0.3, RadiNu 0.05 and
                    ' NouEspessor 0.08 it spans reference + 0.15 to reference − 0.22.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + (CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Light band NouEspessor deep at the − side edge. It reuses BrushColor, so
                    ' both outer bands have the same shade.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 5 Then
                    ' K1 values 5 and 6 fill the whole outline with the darkest brush, the same as
                    ' K1 = 1.
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    ' The whole outline for K1 = 5 uses the same corners as K1 = 1; only the
                    ' height rule differs.
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 6 Then
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' K1 = 6 fills 0.3 in all, 0.15 on each side of the reference line.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                End If

            ElseIf p > 0 Then

                ' Stemp holds the start of span p: the sum of the lengths of spans 0 to p - 1. It
                ' starts at 0 only because nothing writes it before this loop. It must be added
                ' before drawing, since span p - 1 is the one added. Lengths 4, 6 and 5 give
                ' starts 0, 4 and 10.
                Stemp += ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p - 1).Longitud

                ' The K1 chain and the order of its tests match the p = 0 branch. A span whose K1
                ' is none of 1 to 6 again gets only its end caps.
                If ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 1 Then

                    'Creo les poligonals de l'acer
                    'Secció rectangular
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' This is the same outline as in the p = 0 branch, shifted along the beam by
                    ' Stemp.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' With lengths 4, 6 and 5, span 1 runs from world X 4 to 10, that is Stemp 4
                    ' to Stemp + LongitudActual 10.
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 2 Then

                    Dim RadiNu As Double
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    'Creo les poligonals de l'acer
                    'Secció circular
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' This matches the p = 0 branch for this K1: a bold line RadiNu from the
                    ' +CentreCosSuperior edge.
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    ' Example: a span starting at Stemp 4 with CentreCosSuperior 0.2 and K5 5 gets
                    ' this bold line from world X 4 to 10 at reference + 0.15.
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 3 Then

                    'Creo les poligonals de l'acer
                    'Secció circular buida
                    Dim RadiNu As Double
                    Dim NouEspessor As Double

                    ' This matches the p = 0 branch: bold lines at RadiNu and RadiNu +
                    ' NouEspessor, with the thickness taken from K7.
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K7 / 100
                    ' The thin + side edge of the span, shifted by Stemp.
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'Afegim el radi exterior
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' The first bold line, RadiNu in from the + side edge.
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'Afegim el radi interior
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreCosSuperior - RadiNu - NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' The second bold line, RadiNu + NouEspessor in from the + side edge.
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 4 Then

                    'Creo les poligonals de l'acer
                    'Secció en U
                    Dim RadiNu As Double
                    Dim NouEspessor As Double
                    ' This matches the p = 0 branch: the second bold line is NouEspessor (from K8)
                    ' from the -CentreCos edge.
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K8 / 100

                    'Creo les poligonals corresponents a l'aleta superior

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreCosSuperior - RadiNu), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' A bold line RadiNu in from the + side edge.
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'Creo les poligonals corresponents a l'aleta inferior

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 - CentreCos + NouEspessor), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' A bold line NouEspessor in from the − side edge, with the value taken from
                    ' K8.
                    Grafic1.DrawLine(PenBlackBold, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    'creo les poligonals del nervi

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 5 Then

                    'Secció tub
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' The K1 = 5 edges, shifted by Stemp.
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 6 Then

                    'Secció cajon
                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' The K1 = 6 edges at ±0.15, shifted by Stemp.
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                    Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    Grafic1.DrawLine(PenBlackThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

                End If

                'Tanquem els extrems del tram
                XLinia = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                ' This start cap lists the + side edge first and the − side edge second, the
                ' reverse of the p = 0 branch. The direction of a line does not change what is
                ' drawn.
                YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                ' This cap is at the same world X as the closing cap of span p − 1. When the two
                ' spans differ in height, both lines land there, and the longer one shows past the
                ' shorter.
                Grafic1.DrawLine(PenBlackThin, CType(XLinia, Integer), CType(YLinia, Integer), CType(XLinia, Integer), CType(YLinia2, Integer))

                XLinia = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                Grafic1.DrawLine(PenBlackThin, CType(XLinia, Integer), CType(YLinia, Integer), CType(XLinia, Integer), CType(YLinia2, Integer))

                'Omplim la secció
                If ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 1 Then
                    ' The fills match the p = 0 branch band for band, shifted by Stemp. The band
                    ' limits and brushes must stay the same in both.
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' K1 = 1 fills the whole outline with BrushColor3, between Stemp and Stemp +
                    ' LongitudActual.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 2 Then
                    Dim RadiNu As Double
                    ' RadiNu is read again from K5 / 100, matching the bold line drawn above for
                    ' this span.
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Light band, between the + side edge and the RadiNu line.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Dark band, from the RadiNu line to the − side edge; it meets the light band
                    ' along a single line.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 3 Then
                    Dim RadiNu As Double
                    Dim NouEspessor As Double
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    ' NouEspessor comes from K7, the same source as the bold lines of this K1.
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K7 / 100
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Light band, from the + side edge to RadiNu.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Medium band, from RadiNu to RadiNu + NouEspessor.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu - NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu - NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor2, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Dark band, from RadiNu + NouEspessor to the − side edge.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu - NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu - NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 4 Then
                    Dim RadiNu As Double
                    Dim NouEspessor As Double
                    RadiNu = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K5 / 100
                    ' NouEspessor comes from K8 here, as in the outline of this K1.
                    NouEspessor = ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K8 / 100
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Light band at the + side edge.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Dark band between the two bold lines.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior - RadiNu, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Light band at the − side edge; both outer bands use BrushColor.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos + NouEspessor, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 5 Then
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' K1 = 5: a single dark band over the whole span height.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()

                ElseIf ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Seccio.K1 = 6 Then
                    PuntSeccio1 = New PointF
                    PuntSeccio2 = New PointF
                    PuntSeccio3 = New PointF
                    PuntSeccio4 = New PointF
                    CamiSeccio = New System.Drawing.Drawing2D.GraphicsPath
                    RegioSeccio = New Region
                    PuntSeccio1.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' K1 = 6: a single dark band between ±0.15.
                    PuntSeccio1.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio2.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio2.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio3.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio3.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    PuntSeccio4.X = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    PuntSeccio4.Y = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    CamiSeccio.AddLine(PuntSeccio1, PuntSeccio2)
                    CamiSeccio.AddLine(PuntSeccio2, PuntSeccio3)
                    CamiSeccio.AddLine(PuntSeccio3, PuntSeccio4)
                    CamiSeccio.AddLine(PuntSeccio4, PuntSeccio1)
                    RegioSeccio.Dispose()
                    RegioSeccio = New Region(CamiSeccio)
                    Grafic1.FillRegion(BrushColor3, RegioSeccio)
                    RegioSeccio.Dispose()
                    CamiSeccio.Dispose()
                End If

            End If
        Next

        'Dibuixar els nusos
        ptotal = CInt(Nusos.ComptarNumeroDeNusos)
        ' The span loop left Stemp at the start of the last span, so it is reset here. It then
        ' again tracks the start of span n. Node 0 is placed at the beam start, each middle node
        ' at the start of span n, and the last node at LongitudGrafic.
        Stemp = 0
        ' With ptotal 0 nothing is drawn. Each index is tested as first, middle and last node, in
        ' that order. A single node counts as the first and is drawn from span 0, and with two
        ' nodes the second goes to the last-node branch.
        For n = 0 To ptotal - 1

            If n = 0 Then
                ' "Lliure" and "(Selecciona)" draw nothing, and so does any Tipus value not listed
                ' in this chain.
                If Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Lliure" Or Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "(Selecciona)" Then
                    'Res

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Articulat" Then

                    ' The K1 test reads ClasseTrams while the values come from Trams. Both must
                    ' refer to the same spans for the branch and the numbers to agree.
                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' The depth of span 0 is worked out with the same K1 rules as the span
                        ' loop, so the anchor lands on the − side edge that was drawn.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            ' CentreCos is the − side depth, and it is the only one of these
                            ' values that feeds this support's anchor.
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            ' AlcadaTram / 2 is 0.15, the same split the span loop uses for K1 =
                            ' 6.
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    ' XNus and YNus are already in pixels when passed on. The helper receives the
                    ' point on the -CentreCos edge at the beam start.
                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' The anchor is the start of span 0 on its − side edge: world X 0 and world Y
                    ' reference − CentreCos.
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' DibuixarNusArticulat receives ClasseTrams and the pixel anchor; nothing else
                    ' about the node is passed.
                    DibuixarNusArticulat(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Encastat" Then

                    'Primer cap inferior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' The Encastat block repeats the depth rules of the Articulat block; only
                        ' the helper called at the end differs.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' Same − side anchor as the Articulat case, drawn by DibuixarNusEncastat.
                    DibuixarNusEncastat(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Inferior" Then

                    'Primer cap inferior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' The Pilar Inferior block reads span 0's depth again and anchors the
                        ' column on its − side edge.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' At the first node the ...Dret helper is used, because the column belongs to
                    ' span 0, which starts at this node.
                    DibuixarPilarInferiorNusDret(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Superior" Then

                    'Primer cap superior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' Pilar Superior at the first node uses span 0's + side offset,
                        ' CentreCosSuperior.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Upper columns are anchored on the +CentreCosSuperior edge and moved 1.5
                    ' pixels up. Every upper-column position in this routine uses the same offset,
                    ' while lower supports use none.
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5

                    ' ...Dret again, since the column belongs to span 0.
                    DibuixarPilarSuperiorNusDret(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Sup i Inf" Then

                    'Primer cap superior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' Both columns use one depth read: CentreCosSuperior for the upper anchor
                        ' and CentreCos for the lower.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' Both columns at the first node follow span 0: the upper one on its
                    ' +CentreCosSuperior edge and the lower one on its -CentreCos edge.
                    YNusSuperior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5

                    YNusInferior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' The lower column is drawn first and the upper one second, both at the same
                    ' XNus.
                    DibuixarPilarInferiorNusDret(ClasseTrams, XNus, YNusInferior)
                    DibuixarPilarSuperiorNusDret(ClasseTrams, XNus, YNusSuperior)
                End If

            ElseIf n > 0 And n < ptotal - 1 Then

                ' Stemp is now the start of span n, which is also the end of span n - 1. Both
                ' spans meet at this node, so the span at index n must exist.
                Stemp += ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n - 1).Longitud

                ' Middle nodes are n = 1 to ptotal − 2. VB's Or evaluates both comparisons, so
                ' Tipus is read twice here, which has no effect on the result.
                If Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Lliure" Or Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "(Selecciona)" Then
                    'Res

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Articulat" Then

                    'Identificació de la secció on s'aplica el nus
                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' SeccioLn1 and SeccioLni1 are the distances of the -CentreCos edge of
                        ' span n - 1 and of span n from the reference line. They use the same
                        ' height and centre rules as the span loop. AlcadaN and CentreCosSuperior2
                        ' always belong to span n - 1.
                        If .K1 = 5 Then

                            'Ara miro tram anterior
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                ' This inner .K1 belongs to Trams(n − 1), the span before the
                                ' node, not to the outer With's ClasseTrams(n).
                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    ' For K1 = 5 on span n − 1, AlcadaN comes from K2 / 100 and
                                    ' CentreCosSuperior2 from CentreDeGravetatZ / 100.
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    ' K1 = 6 on span n − 1: a fixed 0.3, split into 0.15 on each
                                    ' side.
                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    ' Any other K1 on span n − 1 takes its height from K3 / 100.
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            ' Span n's values come from Trams(n), using the rule chosen by the
                            ' outer K1 test on ClasseTrams(n).
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            ' Example: span n − 1 with K3 50 and CentreDeGravetatZ 20 gives
                            ' SeccioLn1 0.3, and span n with K2 40 and CentreDeGravetatZ 20 gives
                            ' SeccioLni1 0.2.
                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior

                        ElseIf .K1 = 6 Then
                            ' The inner test for span n − 1 is the same in all three outer
                            ' branches; only span n's rule differs between them.
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            ' When span n has K1 = 6, SeccioLni1 is always 0.3 − 0.15 = 0.15.
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        Else

                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            ' For any other K1 on span n, its depth is K3 / 100 minus its centre
                            ' offset.
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        End If
                    End With

                    'Obtenir la informació corresponent.

                    YNusN = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - SeccioLn1, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' Both − side edges are converted to pixels only to compare them. The chosen
                    ' distance is converted again below to give YNus.
                    YNusNi = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - SeccioLni1, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' The node goes on whichever -CentreCos edge has the larger screen Y. Since
                    ' GDI+ Y grows downward, that is the one drawn lower on the form, so the
                    ' support touches the lower of the two spans. When the depths are equal, span
                    ' n is used.
                    If YNusN > YNusNi Then
                        ' Span n − 1's edge wins when its pixel Y is larger.
                        Ytemp2 = SeccioLn1
                    ElseIf YNusN < YNusNi Then
                        Ytemp2 = SeccioLni1
                    Else
                        ' A tie goes to span n. Both edges then have the same pixel Y, so the
                        ' choice changes only which number is used, not where the support lands.
                        Ytemp2 = SeccioLni1
                    End If

                    ' XNus is at Stemp, the start of span n. Example: lengths 4, 6 and 5 place
                    ' node 1 at world X 4 and node 2 at world X 10.
                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' YNus works out to the same value as whichever of YNusN and YNusNi was
                    ' chosen.
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    DibuixarNusArticulat(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Encastat" Then

                    'Identificació de la secció on s'aplica el nus
                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' The Encastat block at a middle node repeats the Articulat depth
                        ' comparison exactly; only the helper differs.
                        If .K1 = 5 Then

                            'Ara miro tram anterior
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                ' Here too the inner .K1 belongs to Trams(n − 1).
                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior

                        ElseIf .K1 = 6 Then
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        Else

                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior

                        End If
                    End With

                    'Obtenir la informació corresponent.

                    YNusN = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - SeccioLn1, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    YNusNi = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - SeccioLni1, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' Same rule as at the Articulat node: the larger pixel Y wins, and a tie goes
                    ' to span n.
                    If YNusN > YNusNi Then
                        Ytemp2 = SeccioLn1
                    ElseIf YNusN < YNusNi Then
                        Ytemp2 = SeccioLni1
                    Else
                        Ytemp2 = SeccioLni1
                    End If

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' DibuixarNusEncastat receives the anchor on the chosen − side edge at the
                    ' start of span n.
                    DibuixarNusEncastat(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Inferior" Then

                    'Identificació de la secció on s'aplica el nus
                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' Pilar Inferior uses the same depth rules as the Articulat case; the
                        ' outcome of the comparison also picks the helper.
                        If .K1 = 5 Then

                            'Ara miro tram anterior
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior

                        ElseIf .K1 = 6 Then
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        Else

                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior

                        End If
                    End With

                    'Obtenir la informació corresponent.

                    YNusN = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - SeccioLn1, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    YNusNi = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - SeccioLni1, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' For a lower column the helper changes with the winning span: ...Esquerra
                    ' when span n - 1 reaches lower, ...Dret when span n does.
                    If YNusN > YNusNi Then
                        Ytemp2 = SeccioLn1

                        ' The anchor is on span n − 1's − side edge, at the X shared by both
                        ' spans.
                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                        YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                        DibuixarPilarInferiorNusEsquerra(ClasseTrams, XNus, YNus)
                    ElseIf YNusN < YNusNi Then
                        Ytemp2 = SeccioLni1

                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                        YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                        DibuixarPilarInferiorNusDret(ClasseTrams, XNus, YNus)
                    Else
                        ' With equal depths the ...Dret helper is used, and XNus is moved left by
                        ' Order × AlcadaDisponible pixels, which is 1% of the form height: 6
                        ' pixels on a 600-pixel form. The shift follows the height, not the width,
                        ' so horizontal resizing does not change it.
                        Order = 0.01
                        Ytemp2 = SeccioLni1

                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible) - Order * AlcadaDisponible
                        YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                        DibuixarPilarInferiorNusDret(ClasseTrams, XNus, YNus)

                    End If
                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Superior" Then

                    'Identificació de la secció on s'aplica el nus
                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' Pilar Superior reads the same values, but the choice below compares the
                        ' + side offsets, CentreCosSuperior2 and CentreCosInferior, rather than
                        ' the depths.
                        If .K1 = 5 Then

                            'Ara miro tram anterior
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior

                        ElseIf .K1 = 6 Then
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        Else

                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        End If
                    End With

                    'Obtenir la informació corresponent.

                    YCentreN = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    ' YCentreN and YCentreNi are the + side edges of spans n − 1 and n, in pixels.
                    YCentreNi = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosInferior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' The ...Esquerra helper is used when the edge belongs to span n - 1, which
                    ' ends at this node. The ...Dret helper is used when it belongs to span n,
                    ' which starts here.
                    If YCentreN < YCentreNi Then
                        ' A smaller pixel Y is higher on the form in GDI+. Here span n − 1's edge
                        ' is the higher one, so CentreTemp takes CentreCosSuperior2.
                        CentreTemp = CentreCosSuperior2
                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                        YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + (AlcadaGrafic / 2 + CentreTemp), YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5
                        DibuixarPilarSuperiorNusEsquerra(ClasseTrams, XNus, YNus)

                    ElseIf YCentreN > YCentreNi Then
                        ' Span n's + side edge is higher, so the column follows span n and the
                        ' ...Dret helper.
                        CentreTemp = CentreCosInferior
                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                        YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreTemp, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5
                        DibuixarPilarSuperiorNusDret(ClasseTrams, XNus, YNus)
                    Else
                        'Error, secció nula
                        Order = 0.01
                        ' The edges are equal. Span n's offset is used and XNus moves left by
                        ' Order × AlcadaDisponible, as in the tie case for lower columns.
                        CentreTemp = CentreCosInferior
                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible) - Order * AlcadaDisponible
                        YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreTemp, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5

                        DibuixarPilarSuperiorNusDret(ClasseTrams, XNus, YNus)
                    End If

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Sup i Inf" Then

                    'Identificació de la secció on s'aplica el nus
                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n).Seccio

                        ' Pilar Sup i Inf at a middle node reads both spans as above, then makes
                        ' both columns follow a single span.
                        If .K1 = 5 Then

                            'Ara miro tram anterior
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior

                        ElseIf .K1 = 6 Then
                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        Else

                            With Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                                If .K1 = 5 Then

                                    'Obtento alçada del tram anterior
                                    AlcadaN = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)

                                ElseIf .K1 = 6 Then

                                    AlcadaN = 0.3
                                    CentreCosSuperior2 = AlcadaN / 2
                                Else
                                    AlcadaN = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                                    CentreCosSuperior2 = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                                End If
                            End With

                            'Obtenir secció corresponent
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.K3 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n).Seccio.CentreDeGravetatZ / 100)

                            SeccioLn1 = AlcadaN - CentreCosSuperior2
                            SeccioLni1 = AlcadaTram - CentreCosInferior
                        End If
                    End With

                    'Obtenir la informació corresponent.

                    YCentreN = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                    YCentreNi = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosInferior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' Both columns follow the span whose +CentreCosSuperior edge is higher on
                    ' screen. The lower column then goes to the -CentreCos edge of that same span
                    ' (Ytemp2), even when the neighbouring span reaches lower on the form.
                    If YCentreN < YCentreNi Then
                        ' Span n − 1 is higher, so both anchors use its values: CentreCosSuperior2
                        ' for the upper column and AlcadaN − CentreCosSuperior2 for the lower.
                        CentreTemp = CentreCosSuperior2

                        ' This is SeccioLn1, computed again from its parts.
                        Ytemp2 = AlcadaN - CentreCosSuperior2

                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                        YNusSuperior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreTemp, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5

                        YNusInferior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                        ' Both helpers are ...Esquerra, since both columns follow span n − 1,
                        ' which ends at this node.
                        DibuixarPilarInferiorNusEsquerra(ClasseTrams, XNus, YNusInferior)
                        DibuixarPilarSuperiorNusEsquerra(ClasseTrams, XNus, YNusSuperior)

                    ElseIf YCentreN > YCentreNi Then
                        ' Span n is higher: CentreCosInferior for the upper column, and AlcadaTram
                        ' − CentreCosInferior, which is SeccioLni1, for the lower. Both use the
                        ' ...Dret helpers.
                        CentreTemp = CentreCosInferior
                        Ytemp2 = AlcadaTram - CentreCosInferior

                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                        YNusSuperior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreTemp, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5

                        YNusInferior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                        DibuixarPilarInferiorNusDret(ClasseTrams, XNus, YNusInferior)
                        DibuixarPilarSuperiorNusDret(ClasseTrams, XNus, YNusSuperior)

                    Else
                        'Error, secció nula
                        Order = 0.01
                        ' Tie: span n's values are used, XNus moves left by 1% of
                        ' AlcadaDisponible, and both columns use the ...Dret helpers.
                        CentreTemp = CentreCosInferior
                        Ytemp2 = AlcadaTram - CentreCosInferior

                        XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible) - Order * AlcadaDisponible
                        YNusSuperior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreTemp, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5
                        YNusInferior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - Ytemp2, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                        DibuixarPilarInferiorNusDret(ClasseTrams, XNus, YNusInferior)
                        DibuixarPilarSuperiorNusDret(ClasseTrams, XNus, YNusSuperior)
                    End If
                End If

            ElseIf n = ptotal - 1 Then

                ' The last node is n = ptotal − 1 with n at least 1. It reads span n − 1, the span
                ' that ends here.
                If Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Lliure" Or Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "(Selecciona)" Then
                    'Res

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Articulat" Then

                    'Primer cap inferior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                        ' The last node reads span n - 1, the last span, and is placed at
                        ' LongitudGrafic, not at a running Stemp.
                        If .K1 = 5 Then
                            ' The depth rules are the same as at the first node, applied to span n
                            ' − 1.
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    ' LongitudGrafic is the far end of the beam, so only ...Esquerra helpers are
                    ' used at this node.
                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudGrafic, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    ' The anchor is on the last span's − side edge at the beam's far end, world X
                    ' LongitudGrafic. With lengths 4, 6 and 5 that is X 15.
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    DibuixarNusArticulat(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Encastat" Then

                    'Primer cap inferior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                        ' Encastat at the last node reads the same depth from span n − 1.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    ' Adding LongitudGrafic to the beam start reduces to world X LongitudGrafic,
                    ' the end of the last span.
                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudGrafic, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    DibuixarNusEncastat(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Inferior" Then

                    'Primer cap inferior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                        ' Pilar Inferior at the last node anchors on span n − 1's − side edge.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudGrafic, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' The ...Esquerra helper is used, since the column's span ends at this node.
                    DibuixarPilarInferiorNusEsquerra(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Superior" Then

                    'Primer cap superior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                        ' Pilar Superior at the last node uses span n − 1's + side offset.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudGrafic, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    YNus = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5

                    DibuixarPilarSuperiorNusEsquerra(ClasseTrams, XNus, YNus)

                ElseIf Nusos.EntrarDinsDelComponentDeLaColeccio(n).Tipus = "Pilar Sup i Inf" Then

                    'Primer cap superior
                    'Depenent de la secció (tema alçada) miro.

                    With ClasseTrams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio

                        ' Both columns take span n − 1's two edges.
                        If .K1 = 5 Then
                            AlcadaTram = Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K2 / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        ElseIf .K1 = 6 Then
                            AlcadaTram = 0.3
                            CentreCosInferior = AlcadaTram / 2
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        Else
                            AlcadaTram = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.K3) / 100
                            CentreCosInferior = (Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Seccio.CentreDeGravetatZ / 100)
                            CentreCosSuperior = CentreCosInferior
                            CentreCos = AlcadaTram - CentreCosInferior 'alçada del centre + separació del cap

                        End If
                    End With

                    XNus = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudGrafic, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                    YNusSuperior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 + CentreCosSuperior, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible) - 1.5

                    YNusInferior = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + (AlcadaFormulari * MargeVerticalInferior - AlcadaGrafic) / 2 + AlcadaGrafic / 2 - CentreCos, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)

                    ' The lower column is drawn first and the upper one second, both with the
                    ' ...Esquerra helpers.
                    DibuixarPilarInferiorNusEsquerra(ClasseTrams, XNus, YNusInferior)
                    DibuixarPilarSuperiorNusEsquerra(ClasseTrams, XNus, YNusSuperior)

                End If
            End If
        Next

        'Dibuixem les seccions de cada tram
        Dim XinicialdelDibuixSeccioT As Double
        ' AlfaT is the horizontal position passed to DibuixarSeccions, as a fraction of
        ' AmpleDisponible.
        Dim AlfaT As Double

        ' k is read again from ClasseTrams, so the section views follow the same spans as the
        ' outlines.
        k = CInt(ClasseTrams.ComptarNumeroDeTrams)

        ' Stemp restarts from 0 for the section views, and each view is tied to the midpoint of
        ' its span, Stemp + Longitud / 2.
        Stemp = 0

        ' DibuixarSeccions is called once per span, in span order, with the span index p.
        For p = 0 To k - 1

            ' The explicit reset at p = 0 keeps this loop independent of any Stemp value left by
            ' the node loop.
            If p = 0 Then

                Stemp = 0
            Else
                ' Stemp reaches the start of span p. Lengths 4, 6 and 5 give starts 0, 4 and 10
                ' and midpoints 2, 7 and 12.5.
                Stemp += ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p - 1).Longitud

            End If

            ' XinicialdelDibuixSeccioT is the span midpoint in pixels. AlfaT below turns the point
            ' 30 pixels before it into a fraction of AmpleDisponible, and that fraction is all
            ' DibuixarSeccions receives about position. Example: a midpoint at 400 pixels on a
            ' 1000-pixel-wide form gives 0.37.
            XinicialdelDibuixSeccioT = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(p).Longitud / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)

            'Teorema de Tales

            AlfaT = (XinicialdelDibuixSeccioT - 30) / AmpleDisponible

            'Modificar la posició de la secció corresponent
            DibuixarSeccions(ClasseTrams, p, AlfaT)

        Next

        'Dibuixar les longituds de cada tram.
        Dim Alfa As Font
        ' Arial font of size 10 for the span length labels.
        Alfa = New Font(New FontFamily("arial"), 10)

        ' The dimension-line pen and the label brush are blue on the main form and grey on the
        ' tendons form.
        If m_FormulariPrincipalActivat = True Then
            PenBlueThin.Color = Color.Blue
            PenBlueThin.Width = 1.0F
            BrochaNuColor = Brushes.Blue

        ElseIf m_FormulariTendonsActivat = True Then
            PenBlueThin.Color = Color.Gray
            PenBlueThin.Width = 1.0F
            BrochaNuColor = Brushes.Gray

        End If

        ' The dimension line lies at 0.54 × AlcadaFormulari from YinicialdelDibuix. That is 0.18 ×
        ' AlcadaFormulari, or 1.5 × AlcadaGrafic, from the reference line toward
        ' YinicialdelDibuix. It clears any span reaching less than that from the reference line.
        ' With AlcadaGrafic 0.6 it sits at -0.6, 0.9 away from the reference line at 0.3. It runs
        ' 0.01 × AmpleFormulari past each end of the beam.
        Ytemp = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + 0.02 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
        ' The dimension line starts 0.01 × AmpleFormulari before world X 0; with AmpleFormulari
        ' 22.22 that is about 0.22 world units.
        X1 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 - 0.01 * AmpleFormulari, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
        ' It ends the same distance past LongitudGrafic, so it extends equally beyond both ends of
        ' the beam.
        X2 = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudGrafic + 0.01 * AmpleFormulari, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
        ' It is drawn after the section views, so it lies on top of anything they drew at that
        ' height.
        Grafic1.DrawLine(PenBlueThin, CType(X1, Integer), CType(Ytemp, Integer), CType(X2, Integer), CType(Ytemp, Integer))

        'Marquem la posició de cada nus
        ptotal = CInt(Nusos.ComptarNumeroDeNusos)

        ' Tick n sits at the sum of the lengths of spans 0 to n - 1, read from Trams. Each tick
        ' reaches 0.01 × AlcadaFormulari on either side of the dimension line.
        LongitudActual = 0

        ' One tick per node, counted from Nusos, not from the spans.
        For n = 0 To ptotal - 1
            ' Node 0's tick is at world X 0, the beam start.
            If n = 0 Then
                XLinia = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + 0.02 * AlcadaFormulari - 0.01 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + 0.02 * AlcadaFormulari + 0.01 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                Grafic1.DrawLine(PenBlueThin, CType(XLinia, Integer), CType(YLinia, Integer), CType(XLinia, Integer), CType(YLinia2, Integer))

            Else
                ' With lengths 4, 6 and 5 the ticks fall at 0, 4, 10 and 15. The last tick lands
                ' on LongitudGrafic only when Trams holds the same lengths as ClasseTrams.
                LongitudActual += Trams.EntrarDinsDelComponentDeLaColeccio(n - 1).Longitud
                XLinia = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + LongitudActual, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
                YLinia = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + 0.02 * AlcadaFormulari - 0.01 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                YLinia2 = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + 0.02 * AlcadaFormulari + 0.01 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
                Grafic1.DrawLine(PenBlueThin, CType(XLinia, Integer), CType(YLinia, Integer), CType(XLinia, Integer), CType(YLinia2, Integer))

            End If

        Next

        ' Cadena holds the text of one label at a time.
        Dim Cadena As String

        ' The label loop counts spans in Trams, the same collection it reads the lengths from.
        k = CInt(Trams.ComptarNumeroDeTrams)

        ' Stemp is reset again and tracks the start of span p through the lengths in Trams.
        Stemp = 0

        For p = 0 To k - 1
            If p = 0 Then
                Stemp = 0
            Else
                ' The same running start as the section loop, but summed from Trams.
                Stemp += Trams.EntrarDinsDelComponentDeLaColeccio(p - 1).Longitud
            End If

            ' The length is printed as stored, unrounded and in the current culture, so the
            ' decimal separator follows the user's regional settings; 4.5 may show as "4,5 m.".
            Cadena = "" & Trams.EntrarDinsDelComponentDeLaColeccio(p).Longitud & " m."

            ' LongitudActual now holds this span's own length; the tick total is no longer needed.
            LongitudActual = Trams.EntrarDinsDelComponentDeLaColeccio(p).Longitud
            ' X is the span's midpoint, so with lengths 4, 6 and 5 the labels start at world X 2,
            ' 7 and 12.5.
            CoordenadesXdelTexte = TransformarXenXprima(XinicialdelDibuix + AmpleFormulari * MargeHoritzontalEsquerra + (AmpleFormulari * AmpleBase - LongitudGrafic) / 2 + Stemp + LongitudActual / 2, XfinaldelDibuix, XinicialdelDibuix, AmpleDisponible)
            ' Labels sit 0.03 × AlcadaFormulari from the dimension line toward the reference line.
            ' DrawString puts the text's top-left corner at this point, so each label starts at
            ' its span's midpoint rather than being centred on it.
            CoordenadesYdelTexte = TransformarYenYprima(YinicialdelDibuix + AlcadaFormulari * MargeVerticalSuperior + 0.05 * AlcadaFormulari, YfinaldelDibuix, YinicialdelDibuix, AlcadaDisponible)
            ' The text position is passed as floating values rather than rounded like the line
            ' endpoints, so a label can start between pixels.
            Grafic1.DrawString(Cadena, Alfa, BrochaNuColor, CoordenadesXdelTexte, CoordenadesYdelTexte)
        Next

    End Sub

End Module
