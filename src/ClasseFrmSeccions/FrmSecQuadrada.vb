' Draws a scaled preview of a rectangular section, sized by the width and height typed into two
' text boxes, and accepts or cancels the entry under a name. DibuixarQuadrat reads the boxes, maps
' the real dimensions into the form's pixel space through TransformarXenXprima and
' TransformarYenYprima, and paints the outline, fill, dimension lines, axes and labels straight
' onto the form. Load, Paint, Enter, leaving a text box and the closing of each warning dialog all
' call it again, because nothing keeps the drawing. Values below 10 open a warning dialog whose
' closing raises them to 10. Button1 checks zero values, then values below 10, then an empty name,
' before it sets m_EsAcceptat and closes.
Imports System.Drawing.Drawing2D
Public Class FrmSecQuadrada
    ''' <summary>
    ''' Width (TextBox1) and height (TextBox2) in cm, set only when DibuixarQuadrat gets past the
    ''' zero check, and again by Button1_Click from the current text before it tests them.
    ''' </summary>
    Public m_Dada1, m_Dada2 As Double
    'Cert mentre el Paint redibuixa: llavors no s'obre cap avís
    Private m_Pintant As Boolean = False
    ''' <summary>
    ''' Set True only by Button1_Click once all three checks pass, just before the form closes;
    ''' public so code holding the form can read it afterwards.
    ''' </summary>
    Public m_EsAcceptat As Boolean = False
    ''' <summary>
    ''' Set True in Load before the first drawing.
    ''' </summary>
    Public m_Carregat As Boolean = False
    ''' <summary>
    ''' Set True only by Button2_Click, just before the form closes.
    ''' </summary>
    Public m_Cancelat As Boolean = False
    ''' <summary>
    ''' Copied from the warning dialog's m_Acceptat when it closes; FrmAvis_Disposed only redraws
    ''' while it is True.
    ''' </summary>
    Public m_FrmAvisAcceptat As Boolean = False
    ''' <summary>
    ''' When True before Load runs, Load makes TextBox3 read-only so the name can't change.
    ''' </summary>
    Public m_EstemEditantQuadrada As Boolean = False
#Region "Formularis"
    ''' <summary>
    ''' Each field holds the latest dialog instance; with WithEvents the Handles clauses below
    ''' follow whichever instance was assigned last, so creating a new dialog moves the handlers to
    ''' it.
    ''' </summary>
    Private WithEvents FrmAvis As FrmAvis
    Private WithEvents FrmAvisDades As FrmAvisDades
    Private WithEvents FrmAvisEditar As FrmAvisEditar
    Private WithEvents FrmAvisNom As FrmAvisNom
#End Region
#Region "Dibuixar figura"
    ''' <summary>
    ''' Checks the two values, then fits the section into the form and draws it in one pass:
    ''' outline, fill, dimension lines with end marks, the Y and Z axes with arrowheads, and the
    ''' text labels.
    ''' </summary>
    Public Sub DibuixarQuadrat()
        ' Drawing through CreateGraphics is not kept by the form, and any repaint erases it. That
        ' is why the handlers below redraw after each warning dialog goes away, and Paint redraws.
        Dim Window As Drawing.Graphics = Me.CreateGraphics
        Dim myPen, Pen, Pen2, PenVerd As System.Drawing.Pen
        Dim Xmax, Xmin, Ymin, Ymax, XMaxDibuix, YMaxDibuix As Double
        Dim X3primaDimensions, Y3primaDimensions, rx, ry As Double
        Dim X1primaDimensions, Y1primaDimensions, X2primaDimensions, Y2primaDimensions As Double
        Dim RectAmp, RectAlt, coef As Double
        Dim FusteWidthQuadrada, FusteDepthQuadrada As Double
        Dim RectAmpPantalla, RectAltPantalla As Double
        Dim XminReal, XmaxReal, YminReal, YmaxReal As Double
        Dim Xinici, Xfinal, Yinici, Yfinal As Double
        Dim YBaseQuadrat, YCapQuadrat, XEsquerraQuadrat, XDretaQuadrat As Double
        Dim YCota, XCota, XMarcaEsquerra, XMarcaDreta, YMarcaInferior, YMarcaSuperior As Double
        Dim YEixY, XEixZ, XFletxa1, YFletxa1, XFletxa2, YFletxa2 As Double
        Dim XTextY, YTextY, XTextZ, YTextZ, XTextAlcada, YTextAlcada, XTextAmplada, YTextAmplada As Double
        Dim Brush1 As System.Drawing.SolidBrush
        Dim Brush3, Brush5, Brush6 As System.Drawing.Brush
        Dim gPath As System.Drawing.Drawing2D.GraphicsPath
        Dim Pt0, Pt1, Pt2, Pt3 As New PointF
        Dim Graphic As System.Drawing.Graphics
        Dim Region As System.Drawing.Region
        Dim colorFons As Color
        Dim R1, R2, R3 As Drawing.Font
        Dim Text1, Text2, Text3, Text4 As String

        ' Val gives 0 for empty or non-numeric text, so a blank box stops here with no warning and
        ' leaves whatever was drawn before.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Then
            Exit Sub
        Else
            m_Dada1 = Val(TextBox1.Text)
            m_Dada2 = Val(TextBox2.Text)
            ' Without the m_Pintant test each repaint would open another warning; the dialog is
            ' shown modelessly here, so drawing stops and resumes when its closing handlers
            ' redraw.
            If m_Dada1 < 10 Or m_Dada2 < 10 Then
                If m_Pintant Then Exit Sub
                FrmAvis = New FrmAvis
                FrmAvis.Show()
                Exit Sub
            End If
            '*******Assignar valors únics
            '************Valors abans d'entrar a l'algoritme************
            Xmax = m_Dada1 'Màxima amplada en la realitat
            Ymax = m_Dada2 'Màxim fust en la realitat 
            XMaxDibuix = Size.Width 'Màxima amplada del dibuix
            YMaxDibuix = Size.Height 'Màxim fust en el dibuix
            Ymin = 0.1
            Xmin = 0.1
            rx = 0.7
            ry = 0.7
            '************valor del coeficient que relaciona la dimensió de l'objecte a dibuixar ************
            '************i la superfície en que dibuixem                                           ************
            coef = Ymax / Xmax
            ' The branch gives the larger dimension 0.7 and the smaller one 0.7 scaled by the
            ' ratio. Width 20 and height 40 give coef 2, so FusteWidthQuadrada 0.7 and
            ' FusteDepthQuadrada 0.35.
            If coef = 1 Then
                FusteWidthQuadrada = 0.7
                FusteDepthQuadrada = 0.7
            ElseIf coef > 1 Then
                FusteWidthQuadrada = 0.7
                FusteDepthQuadrada = 0.7 * (1 / coef)
            ElseIf coef < 1 Then
                FusteWidthQuadrada = 0.7 * coef
                FusteDepthQuadrada = 0.7
            End If
            '***********definició del tipus de bolígraf********
            myPen = New System.Drawing.Pen(System.Drawing.Color.White)
            myPen.Width = 2
            Pen = New System.Drawing.Pen(System.Drawing.Color.Gray)
            Pen.Width = 1
            '***********Esborrar la pantalla***********
            Window.Clear(System.Drawing.Color.Black)
            '************Calculs************
            Y3primaDimensions = 1 - Ymin - ry
            X3primaDimensions = 1 - Xmin - rx
            X1primaDimensions = Xmax
            Y1primaDimensions = Ymax
            ' The divisors are crossed, so X2 and Y2 always equal the larger dimension over 0.7:
            ' 20 by 40 gives 40 / 0.7 = 20 / 0.35 ≈ 57.14. RectAmp and RectAlt are therefore
            ' equal, and both dimensions share one scale.
            Y2primaDimensions = Y1primaDimensions / FusteWidthQuadrada
            X2primaDimensions = X1primaDimensions / FusteDepthQuadrada
            RectAmp = X2primaDimensions / rx
            RectAlt = Y2primaDimensions / ry
            '************límits del món real************
            XminReal = 0 - Xmin * RectAmp - (RectAmp * rx - X1primaDimensions) / 2
            YminReal = 0 - Ymin * RectAlt - (RectAlt * ry - Y1primaDimensions) / 2
            XmaxReal = XminReal + RectAmp
            YmaxReal = YminReal + RectAlt
            '*****************línia horitzontal inferior del quadrat******************
            YBaseQuadrat = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Xinici = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Xfinal = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(myPen, CInt(Xinici), CInt(YBaseQuadrat), CInt(Xfinal), CInt(YBaseQuadrat))
            '*****************línia horitzontal superior del quadrat******************
            YCapQuadrat = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Xinici = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Xfinal = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(myPen, CInt(Xinici), CInt(YCapQuadrat), CInt(Xfinal), CInt(YCapQuadrat))
            '*****************línia vertical esquerra del quadrat******************
            XEsquerraQuadrat = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Yinici = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Yfinal = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawLine(myPen, CInt(XEsquerraQuadrat), CInt(Yinici), CInt(XEsquerraQuadrat), CInt(Yfinal))
            '*****************línia vertical dreta del quadrat******************
            XDretaQuadrat = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Yinici = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Yfinal = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawLine(myPen, CInt(XDretaQuadrat), CInt(Yinici), CInt(XDretaQuadrat), CInt(Yfinal))
            'pintem quadrat
            colorFons = Color.FromArgb(110, 100, 100, 100)
            Brush1 = New System.Drawing.SolidBrush(colorFons)
            Graphic = Me.CreateGraphics()
            gPath = New GraphicsPath
            Pt0 = New System.Drawing.PointF
            Pt1 = New System.Drawing.PointF
            Pt2 = New System.Drawing.PointF
            Pt3 = New System.Drawing.PointF

            ' The corners run top-left, top-right, bottom-right, bottom-left, so the four lines
            ' close the path for the Region fill.
            Pt0.X = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Pt0.Y = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Pt1.X = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Pt1.Y = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Pt2.X = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Pt2.Y = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Pt3.X = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Pt3.Y = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)

            gPath.AddLine(Pt0, Pt1)
            gPath.AddLine(Pt1, Pt2)
            gPath.AddLine(Pt2, Pt3)
            gPath.AddLine(Pt3, Pt0)

            Region = New System.Drawing.Region(gPath)
            Graphic.FillRegion(Brush1, Region)

            'cota horitzontal superior
            YCota = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions), YmaxReal, YminReal, YMaxDibuix)
            ' The line reaches 0.01 * RectAlt past each corner; RectAlt equals RectAmp here, so
            ' horizontal and vertical overhangs match.
            Xinici = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 - 0.01 * RectAlt, XmaxReal, XminReal, XMaxDibuix)
            Xfinal = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2 + 0.01 * RectAlt, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(Pen, CInt(Xinici), CInt(YCota), CInt(Xfinal), CInt(YCota))

            'marca esquerra de la cota horitzontal
            XMarcaEsquerra = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            ' End marks stand 0.01 * RectAlt either side of the dimension line.
            Yinici = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - 0.01 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Yfinal = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) + 0.01 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawLine(Pen, CInt(XMarcaEsquerra), CInt(Yinici), CInt(XMarcaEsquerra), CInt(Yfinal))

            'marca dreta de la cota horitzontal
            XMarcaDreta = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2, XmaxReal, XminReal, XMaxDibuix)
            Yinici = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - 0.01 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Yfinal = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) + 0.01 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawLine(Pen, CInt(XMarcaDreta), CInt(Yinici), CInt(XMarcaDreta), CInt(Yfinal))

            'cota vertical dreta
            XCota = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions), XmaxReal, XminReal, XMaxDibuix)
            Yinici = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 - 0.01 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Yfinal = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2 + 0.01 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawLine(Pen, CInt(XCota), CInt(Yinici), CInt(XCota), CInt(Yfinal))

            'marca inferior de la cota vertical
            YMarcaInferior = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Xinici = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - 0.01 * RectAlt, XmaxReal, XminReal, XMaxDibuix)
            Xfinal = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) + 0.01 * RectAlt, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(Pen, CInt(Xinici), CInt(YMarcaInferior), CInt(Xfinal), CInt(YMarcaInferior))

            'marca superior de la cota vertical
            YMarcaSuperior = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2, YmaxReal, YminReal, YMaxDibuix)
            Xinici = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) - 0.01 * RectAlt, XmaxReal, XminReal, XMaxDibuix)
            Xfinal = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) + 0.01 * RectAlt, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(Pen, CInt(Xinici), CInt(YMarcaSuperior), CInt(Xfinal), CInt(YMarcaSuperior))

            Pen2 = New System.Drawing.Pen(System.Drawing.Color.Red)
            Pen2.Width = 1
            PenVerd = New System.Drawing.Pen(System.Drawing.Color.YellowGreen)
            PenVerd.Width = 1
            ' Both axes start at the section's centre (offset Xmax / 2 and Ymax / 2 from its low
            ' edges) and run to 0.75 of the window.
            RectAmpPantalla = 0.75
            RectAltPantalla = 0.75
            'eix Y horitzontal fins a .75
            YEixY = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 + Ymax / 2, YmaxReal, YminReal, YMaxDibuix)
            Xinici = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 + Xmax / 2, XmaxReal, XminReal, XMaxDibuix)
            Xfinal = TransformarXenXprima(XminReal + RectAmp * RectAmpPantalla, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(Pen2, CInt(Xinici), CInt(YEixY), CInt(Xfinal), CInt(YEixY))

            'eix Z vertical fins a .75
            XEixZ = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 + Xmax / 2, XmaxReal, XminReal, XMaxDibuix)
            Yinici = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 + Ymax / 2, YmaxReal, YminReal, YMaxDibuix)
            Yfinal = TransformarYenYprima(YminReal + RectAlt * RectAltPantalla, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawLine(PenVerd, CInt(XEixZ), CInt(Yinici), CInt(XEixZ), CInt(Yfinal))

            'fletxa de l'eix Y, costat superior
            YFletxa1 = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 + Ymax / 2, YmaxReal, YminReal, YMaxDibuix)
            XFletxa1 = TransformarXenXprima(XminReal + RectAmp * RectAmpPantalla, XmaxReal, XminReal, XMaxDibuix)
            ' Each arrowhead side runs from the axis tip back 0.02 * RectAmp along the axis and
            ' 0.01 * RectAmp across it.
            YFletxa2 = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 + Ymax / 2 - 0.01 * RectAmp, YmaxReal, YminReal, YMaxDibuix)
            XFletxa2 = TransformarXenXprima(XminReal + RectAmp * RectAmpPantalla - 0.02 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(Pen2, CInt(XFletxa1), CInt(YFletxa1), CInt(XFletxa2), CInt(YFletxa2))
            'fletxa de l'eix Y, costat inferior
            YFletxa1 = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 + Ymax / 2, YmaxReal, YminReal, YMaxDibuix)
            XFletxa1 = TransformarXenXprima(XminReal + RectAmp * RectAmpPantalla, XmaxReal, XminReal, XMaxDibuix)
            YFletxa2 = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 + Ymax / 2 + 0.01 * RectAmp, YmaxReal, YminReal, YMaxDibuix)
            XFletxa2 = TransformarXenXprima(XminReal + RectAmp * RectAmpPantalla - 0.02 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(Pen2, CInt(XFletxa1), CInt(YFletxa1), CInt(XFletxa2), CInt(YFletxa2))

            'fletxa de l'eix Z, costat esquerre
            YFletxa1 = TransformarYenYprima(YminReal + RectAlt * RectAltPantalla, YmaxReal, YminReal, YMaxDibuix)
            XFletxa1 = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 + Xmax / 2, XmaxReal, XminReal, XMaxDibuix)
            YFletxa2 = TransformarYenYprima(YminReal + RectAlt * RectAltPantalla - 0.02 * RectAmp, YmaxReal, YminReal, YMaxDibuix)
            XFletxa2 = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 + Xmax / 2 - 0.01 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(PenVerd, CInt(XFletxa1), CInt(YFletxa1), CInt(XFletxa2), CInt(YFletxa2))
            'fletxa de l'eix Z, costat dret
            YFletxa1 = TransformarYenYprima(YminReal + RectAlt * RectAltPantalla, YmaxReal, YminReal, YMaxDibuix)
            XFletxa1 = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 + Xmax / 2, XmaxReal, XminReal, XMaxDibuix)
            YFletxa2 = TransformarYenYprima(YminReal + RectAlt * RectAltPantalla - 0.02 * RectAmp, YmaxReal, YminReal, YMaxDibuix)
            XFletxa2 = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 + Xmax / 2 + 0.01 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            Window.DrawLine(PenVerd, CInt(XFletxa1), CInt(YFletxa1), CInt(XFletxa2), CInt(YFletxa2))

            ' PINTEM text
            'Colors
            R1 = New System.Drawing.Font(New System.Drawing.FontFamily("arial"), 12)
            R2 = New System.Drawing.Font(New System.Drawing.FontFamily("arial"), 12)
            Brush5 = System.Drawing.Brushes.Red
            Text1 = "Y"
            ' Labels are placed just past the axis tips; DrawString anchors at the text's top-left
            ' corner.
            XTextY = TransformarXenXprima(XminReal + RectAmp * RectAmpPantalla + 0.01 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            YTextY = TransformarYenYprima(YminReal + RectAlt * Ymin + (RectAlt * ry - Ymax) / 2 + Ymax / 2 + 0.015 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawString(Text1, R1, Brush5, XTextY, YTextY)
            Brush6 = System.Drawing.Brushes.YellowGreen
            Text2 = "Z"
            XTextZ = TransformarXenXprima(XminReal + RectAmp * Xmin + (RectAmp * rx - Xmax) / 2 + Xmax / 2 - 0.01 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            YTextZ = TransformarYenYprima(YminReal + RectAlt * RectAltPantalla + 0.035 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawString(Text2, R2, Brush6, XTextZ, YTextZ)
            'pintem text mides (cm)
            R3 = New System.Drawing.Font(New System.Drawing.FontFamily("arial"), 12)
            Brush3 = System.Drawing.Brushes.Gray
            ' The labels show Val of the text, so text such as "12abc" is labelled 12.
            Text3 = Val(TextBox2.Text)
            XTextAlcada = TransformarXenXprima(XminReal + (RectAmp - RectAmp * X3primaDimensions) + 0.01 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            YTextAlcada = TransformarYenYprima((YminReal + (RectAlt - RectAlt * Y3primaDimensions) - (RectAlt * ry - Ymax) / 2) / 2 + 0.015 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawString(Text3, R3, Brush3, XTextAlcada, YTextAlcada)

            Text4 = Val(TextBox1.Text)
            XTextAmplada = TransformarXenXprima((XminReal + (RectAmp - RectAmp * X3primaDimensions) - (RectAmp * rx - Xmax) / 2) / 2 - 0.018 * RectAmp, XmaxReal, XminReal, XMaxDibuix)
            YTextAmplada = TransformarYenYprima(YminReal + (RectAlt - RectAlt * Y3primaDimensions) + 0.038 * RectAlt, YmaxReal, YminReal, YMaxDibuix)
            Window.DrawString(Text4, R3, Brush3, XTextAmplada, YTextAmplada)

        End If
    End Sub
    ''' <summary>
    ''' Linear map x' = Base * (X - Xmin) / (Xmax - Xmin): Xmin goes to 0 and Xmax to Base. With the
    ''' width-20 window (-26.73 to 54.90) the left edge 0 maps to 0.327 * Base. Base comes from
    ''' Size.Width, the outer size of the form.
    ''' </summary>
    Public Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        Dim m As Double = Base / (Xmax - Xmin)
        Dim b As Double = (Base / (Xmax - Xmin)) * (-Xmin)
        Dim x1 As Double = m * X + b
        TransformarXenXprima = x1
    End Function
    ''' <summary>
    ''' c and d reduce to y' = Alçada * (Ymax - Y) / (Ymax - Ymin), which flips the axis: Ymax goes
    ''' to row 0 and Ymin to Alçada. For height 40 (-16.73 to 64.90), world 0 maps to 0.795 * Alçada
    ''' and 40 to 0.305 * Alçada.
    ''' </summary>
    Public Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double
        Dim c, d As Double
        c = (-Alçada) / ((1 - Ymin / Ymax) * Ymax)
        d = Alçada / (1 - Ymin / Ymax)
        Dim y1 As Double = c * Y + d
        TransformarYenYprima = y1
    End Function
    ''' <summary>
    ''' Drawing through CreateGraphics only appears on a window already on screen, so the form is
    ''' shown before the first drawing.
    ''' </summary>
    Public Sub FrmSecQuadrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_Carregat = True
        If m_EstemEditantQuadrada Then
            TextBox3.ReadOnly = True
        End If
        Me.Show()
        DibuixarQuadrat()
    End Sub
    ''' <summary>
    ''' On Mono the drawing made in Load is wiped when the form is first painted, and nothing else
    ''' repaints it, so every Paint draws the section again, without warnings.
    ''' </summary>
    Private Sub FrmSecQuadrada_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Only the call made while the flag is set skips the warning; calls from Enter, MouseLeave
        ' and the dialog handlers still show it.
        m_Pintant = True
        DibuixarQuadrat()
        m_Pintant = False
    End Sub
#End Region
#Region "Controls"
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' ChrW(13) is Enter, so the preview updates when the user confirms a value.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            DibuixarQuadrat()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            DibuixarQuadrat()
        End If
    End Sub
    ''' <summary>
    ''' Sets m_Cancelat without touching m_EsAcceptat.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        m_Cancelat = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in this order: a zero value opens FrmAvisDades, a value below 10 opens
    ''' FrmAvis, and an empty name opens FrmAvisNom. Only when all pass is the entry accepted. The
    ''' dialogs here are modal, unlike the FrmAvis that DibuixarQuadrat opens.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Then
            FrmAvisDades = New FrmAvisDades
            FrmAvisDades.ShowDialog()
        Else
            'Comprovem el text actual, encara que no s'hagi premut Enter
            m_Dada1 = Val(TextBox1.Text)
            m_Dada2 = Val(TextBox2.Text)
            If m_Dada1 < 10 Or m_Dada2 < 10 Then
                FrmAvis = New FrmAvis
                FrmAvis.ShowDialog()
            Else
                ' In Visual Basic a string compared with Nothing matches the empty string, so an
                ' empty TextBox3 counts as no name.
                If TextBox3.Text = Nothing Then
                    FrmAvisNom = New FrmAvisNom
                    FrmAvisNom.ShowDialog()
                Else
                    m_EsAcceptat = True
                    Me.Close()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Formularis"
#Region "FrmAvis"
    ''' <summary>
    ''' Redraws after the dialog is gone, and only if it was accepted; FormClosing has already drawn
    ''' once while the dialog was still on screen.
    ''' </summary>
    Private Sub FrmAvis_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvis.Disposed
        If m_FrmAvisAcceptat Then
            DibuixarQuadrat()
        End If
    End Sub
    ''' <summary>
    ''' Raises any value below 10 to 10 and keeps the other. With m_Dada1 = 5 and m_Dada2 = 30,
    ''' TextBox1 becomes "10" and TextBox2 "30". Any other combination, including both at 10 or
    ''' above, sets both to 10.
    ''' </summary>
    Private Sub FrmAvis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvis.FormClosing
        Dim x1, x2, y, d1, d2 As Double
        d1 = m_Dada1
        d2 = m_Dada2
        If (d1 < 10 And d2 >= 10) Then
            y = 10
            x2 = d2

            TextBox1.Text = y
            ' InvariantCulture writes a period decimal separator, which Val reads back; the
            ' constant 10 has no separator, so the plain assignments need no culture.
            TextBox2.Text = x2.ToString(CultureInfo.InvariantCulture)
        ElseIf d1 >= 10 And d2 < 10 Then
            y = 10
            x1 = d1
            TextBox1.Text = x1.ToString(CultureInfo.InvariantCulture)
            TextBox2.Text = y
        Else
            'd1< 10 i d2<10
            y = 10
            x1 = 10
            TextBox1.Text = y
            TextBox2.Text = x1
        End If
        ' Must come after the text boxes are set, so the redraws here and in Disposed use the
        ' corrected values.
        m_FrmAvisAcceptat = FrmAvis.m_Acceptat
        DibuixarQuadrat()
    End Sub
#End Region
#Region "FrmAvisDades"
    ''' <summary>
    ''' Runs after FormClosing has filled a zero box, so the redraw uses the new value.
    ''' </summary>
    Private Sub FrmAvisDades_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisDades.Disposed
        DibuixarQuadrat()
    End Sub
    ''' <summary>
    ''' ElseIf fills at most one box per close; when both are zero TextBox2 stays 0, and the redraw
    ''' that follows stops at the zero check.
    ''' </summary>
    Private Sub FrmAvisDades_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvisDades.FormClosing
        Dim valor As Double
        If Val(TextBox1.Text) = 0 Then
            valor = 10
            TextBox1.Text = valor
        ElseIf Val(TextBox2.Text) = 0 Then
            valor = 10
            TextBox2.Text = valor
        End If
    End Sub
#End Region
#Region "FrmAvisEditar"
    Private Sub FrmAvisEditar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisEditar.Disposed
        DibuixarQuadrat()
    End Sub
#End Region
#Region "FrmAvisNom"
    ''' <summary>
    ''' Redraws the section once the name warning is disposed.
    ''' </summary>
    Private Sub FrmAvisNom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisNom.Disposed
        DibuixarQuadrat()
    End Sub
#End Region
#End Region
#Region "Modificar dades"
    ''' <summary>
    ''' Leaving either text box with the mouse redraws, so typed values show without pressing Enter.
    ''' </summary>
    Private Sub TextBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseLeave
        DibuixarQuadrat()
    End Sub

    Private Sub TextBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseLeave
        DibuixarQuadrat()
    End Sub
#End Region
End Class
