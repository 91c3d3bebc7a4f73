' Collects the sizes of a T-shaped cross-section: flange width, total height, flange thickness and
' web thickness in TextBox1 to TextBox4, and a name in TextBox5. DibuixarTe checks the four sizes,
' maps section coordinates onto the form, and paints the outline, a translucent fill, gray
' dimension lines with their values, and a red Y axis and a green Z axis. When a check fails, a
' warning form opens. That form's FormClosing handler rewrites the first offending box with an
' allowed value, and its Disposed handler draws again, so each close moves the input one step
' toward valid. Button1 accepts only when every check passes and a name is given; Button2 cancels.
Imports Clase_Seccio
Public Class FrmSecTe

    ''' <summary>
    ''' These hold the last values that passed the zero check in DibuixarTe, or that Button1_Click
    ''' read from the boxes before checking them. m_Dada1 comes from
    ''' TextBox1 (flange width, horizontal), m_Dada2 from TextBox2 (total height), m_Dada3 from
    ''' TextBox3 (flange thickness) and m_Dada4 from TextBox4 (web thickness). They keep their
    ''' earlier values while any box reads as zero.
    ''' </summary>
    Public m_Dada1 As Double
    Public m_Dada2 As Double
    Public m_Dada3 As Double
    Public m_Dada4 As Double
    ''' <summary>
    ''' m_EsAcceptat becomes True only in Button1_Click, once every check passes. m_Cancelat becomes
    ''' True only in Button2_Click. Closing the form any other way leaves both False. m_Carregat is
    ''' set True in Load.
    ''' </summary>
    Public m_Carregat As Boolean = False
    Public m_EsAcceptat As Boolean = False
    Public m_Cancelat As Boolean = False
    ''' <summary>
    ''' Read only in Load, so it must be set before the form loads for TextBox5 (the name) to be
    ''' made read-only.
    ''' </summary>
    Public m_EstemEditantTe As Boolean = False
    'Cert mentre el Paint redibuixa: llavors no s'obre cap avís
    Private m_Pintant As Boolean = False


    ''' <summary>
    ''' Validates the four sizes and draws the section straight onto the form through
    ''' CreateGraphics. Nothing drawn that way is kept, and the next repaint wipes it. So the
    ''' drawing is redone after load, on Enter in a size box, when a warning form is disposed, and on
    ''' every Paint.
    ''' </summary>
    Sub DibuixarTe()
        ' The Graphics comes from CreateGraphics, so nothing drawn through it is retained by the
        ' form.
        Dim dibuix As Graphics = Me.CreateGraphics()
        ' When not painting, a fresh FrmAvis2 replaces the field on every call, even if no warning
        ' follows. Because the field is WithEvents, the Load, FormClosing and Disposed handlers
        ' below attach to this new instance. During Paint the current instance is kept and never
        ' shown.
        If Not m_Pintant Then Me.FrmAvis2 = New FrmAvis2 'instancio una instancia del Form
        ' Val reads a leading number and gives 0 for empty or non-numeric text ("abc" gives 0,
        ' "12abc" gives 12). If any box reads 0, this branch does nothing: no warning and no
        ' drawing, and m_Dada1..4 keep their earlier values. Zeros are reported only by
        ' Button1_Click.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 Or Val(TextBox4.Text) = 0 Then
        Else
            m_Dada1 = Val(TextBox1.Text)
            m_Dada2 = Val(TextBox2.Text)
            m_Dada3 = Val(TextBox3.Text)
            m_Dada4 = Val(TextBox4.Text)
            ' The minimums are 10 for the two outer sizes and 2 for the two thicknesses. The
            ' warning opens with Show, not ShowDialog, so this method returns at once. When that
            ' warning closes, its FormClosing handler corrects one box and its Disposed handler
            ' calls this method again.
            If m_Dada1 < 10 Or m_Dada2 < 10 Or m_Dada3 < 2 Or m_Dada4 < 2 Then
                If Not m_Pintant Then Me.FrmAvis2.Show()

            Else

                ' The web may not be thicker than the flange is wide, and the flange may not be
                ' thicker than the whole height; equal values pass. Example: width 10 with web 12
                ' fails here.
                If m_Dada1 < m_Dada4 Or m_Dada2 < m_Dada3 Then
                    If Not m_Pintant Then Me.FrmAvis2.Show()

                Else

                    Dim Base As Double
                    Dim Alçada As Double
                    Dim Amplada As Double
                    Dim AlçadaT As Double
                    Dim ep As Double
                    Dim ea As Double
                    Dim BaseP As Double
                    Dim AlçadaP As Double
                    Dim FactorAlçada As Double
                    Dim PorcEstirament As Double
                    Dim PorcMarge As Double
                    Dim X1 As Double
                    Dim X2 As Double
                    Dim Y1 As Double
                    Dim Y2 As Double
                    Dim Y5 As Single
                    Dim X5 As Single
                    Dim Y6 As Single
                    Dim X6 As Single
                    Dim PorcTotalMarge As Double
                    Dim PorcFondo As Double
                    Dim PorcTotal As Double
                    Dim FactorAmplada As Double
                    Dim pen As Pen
                    Dim penFons As Pen
                    ' From here on, Alçada is the horizontal extent (m_Dada1) and Amplada the
                    ' vertical one (m_Dada2); ep is the flange thickness and ea the web thickness.
                    ' In world units, x runs from 0 to Alçada across the flange, and y runs from 0
                    ' at the foot of the web up to Amplada at the top of the flange.
                    Alçada = m_Dada1
                    Amplada = m_Dada2
                    ep = m_Dada3
                    ea = m_Dada4
                    ' Base and AlçadaT are the form's outer size in pixels, borders and title bar
                    ' included. They set the pixel ranges that the two transforms map onto.
                    Base = Me.Size.Width
                    AlçadaT = Me.Size.Height
                    PorcEstirament = 0.1
                    PorcMarge = 0.1
                    PorcFondo = 0.7
                    PorcTotal = 0.7

                    ' A is height over width. Each branch scales down the factor of the shorter
                    ' side, so both axes end up with the same scale. Example: width 100 and height
                    ' 200 give A = 2, FactorAmplada 0.7 and FactorAlçada 0.35.
                    Dim A As Double = Amplada / Alçada
                    Dim B As Double = ep / Amplada
                    If A = 1 Then
                        FactorAmplada = 0.7
                        FactorAlçada = 0.7
                    ElseIf A > 1 Then
                        FactorAmplada = 0.7
                        FactorAlçada = 0.7 * (1 / A)
                    ElseIf A < 1 Then
                        FactorAmplada = 0.7 * A
                        FactorAlçada = 0.7
                    End If

                    pen = New Pen(Color.White)
                    pen.Width = 2
                    penFons = New Pen(Color.Gray)
                    penFons.Width = 1
                    dibuix.Clear(Color.Black)
                    ' Both come to 0.2 (1 − 0.1 − 0.7). PorcFondo is overwritten here and from now
                    ' on means this 0.2, the share of the window left past the section's far side.
                    PorcTotalMarge = 1 - PorcEstirament - PorcTotal
                    PorcFondo = 1 - PorcMarge - PorcFondo
                    AlçadaP = Alçada
                    BaseP = Amplada
                    ' Despite the names, these are world lengths in section units, not pixels.
                    ' Both reduce to the larger of width and height divided by 0.7. Dividing again
                    ' by PorcTotal makes PixelsPermm equal to PixelsPermm2, so the larger side
                    ' fills 0.49 of the window on both axes. Example: 100 by 200 gives 200/0.7 ≈
                    ' 285.7 for both, then 408.2.
                    Dim AlçadaPixels As Double = BaseP / FactorAmplada
                    Dim BasePixels As Double = AlçadaP / FactorAlçada
                    Dim PixelsPermm As Double = BasePixels / PorcTotal
                    Dim PixelsPermm2 As Double = AlçadaPixels / PorcTotal
                    ' X1..X2 and Y1..Y2 form the world window, PixelsPermm wide and PixelsPermm2
                    ' tall. It is placed so that X1 = Alçada/2 − 0.45·PixelsPermm and Y1 =
                    ' Amplada/2 − 0.45·PixelsPermm2, which puts the section's centre at 45% of
                    ' each span. Example, 100 by 200: X1 ≈ −133.7, X2 ≈ 274.5, Y1 ≈ −83.7 and Y2 ≈
                    ' 324.5.
                    X1 = -PorcMarge * PixelsPermm - (PixelsPermm * PorcTotal - AlçadaP) / 2
                    Y1 = -PorcEstirament * PixelsPermm2 - ((PixelsPermm2) * PorcTotal - BaseP) / 2
                    X2 = X1 + PixelsPermm
                    Y2 = Y1 + PixelsPermm2
                    ' The outline is white and 2 px wide. The long expressions cancel to simple
                    ' world values: this y is exactly Amplada and the x pair runs from 0 to
                    ' Alçada, giving the top edge of the flange.
                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen, X5, Y5, X6, Y5)

                    ' Here y reduces to 0, and x to (Alçada − ea)/2 through (Alçada + ea)/2: the
                    ' foot of the web, centred under the flange.
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen, X5, Y5, X6, Y5)

                    ' At y = Amplada − ep, the flange's underside is drawn in two pieces, leaving
                    ' a gap of ea where the web joins. This piece runs from 0 to (Alçada − ea)/2;
                    ' the next runs from (Alçada + ea)/2 to Alçada.
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - Alçada) / 2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - Alçada) / 2 + (Alçada - ea) / 2, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen, X5, Y5, X6, Y5)

                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - Alçada) / 2 + (Alçada - (Alçada - ea) / 2), X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - Alçada) / 2 + Alçada, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen, X5, Y5, X6, Y5)

                    ' These are the flange's vertical ends at x = 0 and x = Alçada, each spanning
                    ' y from Amplada − ep to Amplada.
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - Alçada) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    dibuix.DrawLine(pen, X5, Y5, X5, Y6)

                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - Alçada) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    dibuix.DrawLine(pen, X5, Y5, X5, Y6)

                    ' These are the web's sides at x = (Alçada − ea)/2 and (Alçada + ea)/2,
                    ' running from y = 0 up to the flange's underside.
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)
                    dibuix.DrawLine(pen, X5, Y5, X5, Y6)

                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)
                    dibuix.DrawLine(pen, X5, Y5, X5, Y6)

                    'Pintar Rectangulos
                    Dim myColor2 As Color = Color.FromArgb(110, 100, 100, 100)
                    ' The fill is translucent gray (alpha 110 of 255), so the white outline drawn
                    ' before it still shows through. It is painted through a second
                    ' CreateGraphics, which is not retained either.
                    Dim mysolidbrush As New SolidBrush(myColor2)
                    Dim mygraphic As Graphics = Me.CreateGraphics()
                    Dim mypath As New Drawing2D.GraphicsPath
                    Dim P0 As New PointF
                    Dim P1 As New PointF
                    Dim P2 As New PointF
                    Dim P3 As New PointF
                    Dim P4 As New PointF
                    Dim P5 As New PointF
                    Dim P6 As New PointF
                    Dim P7 As New PointF
                    ' P0..P7 follow the T's eight corners in order: flange top-left (0, Amplada),
                    ' flange top-right, the right end of the flange's underside, the web's right
                    ' side at the underside, the right of the web's foot, the left of the web's
                    ' foot, the web's left side at the underside, and the left end of the flange's
                    ' underside. Any other order would fill a self-crossing shape.
                    P0.X = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    P0.Y = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)

                    P1.X = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    P1.Y = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)

                    P2.X = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    P2.Y = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)

                    P3.X = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    P3.Y = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)

                    P4.X = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    P4.Y = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)

                    P5.X = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    P5.Y = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)

                    P6.X = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - ea) / 2, X2, X1, AlçadaT)
                    P6.Y = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)

                    P7.X = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    P7.Y = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)

                    mypath.AddLine(P0, P1)
                    mypath.AddLine(P1, P2)
                    mypath.AddLine(P2, P3)
                    mypath.AddLine(P3, P4)
                    mypath.AddLine(P4, P5)
                    mypath.AddLine(P5, P6)
                    mypath.AddLine(P6, P7)
                    mypath.AddLine(P7, P0)
                    Dim myregion As New Region(mypath)
                    mygraphic.FillRegion(mysolidbrush, myregion)


                    ' Each gray dimension mark is a line plus short ticks 0.01·PixelsPermm2 to
                    ' each side. This line is the width dimension at y = Amplada/2 +
                    ' 0.35·PixelsPermm2, above the flange, and it overshoots both ends by the tick
                    ' length. The next two lines are its ticks at x = 0 and x = Alçada.
                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge), Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 - 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2 + 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    dibuix.DrawLine(penFons, X5, Y5, X6, Y5)

                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - 0.01 * PixelsPermm2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) + 0.01 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawLine(penFons, X5, Y5, X5, Y6)

                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - 0.01 * PixelsPermm2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) + 0.01 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawLine(penFons, X5, Y5, X5, Y6)


                    ' This is the web-thickness dimension at y = Amplada/2 − 0.35·PixelsPermm2,
                    ' below the web. It spans (Alçada − ea)/2 to (Alçada + ea)/2 plus overshoot,
                    ' and its two ticks follow.
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + (Alçada - ea) / 2 - 0.01 * PixelsPermm2 _
                                              , X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2 - (Alçada - ea) / 2 + 0.01 * PixelsPermm2 _
                                              , X2, X1, AlçadaT)
                    dibuix.DrawLine(penFons, X5, Y5, X6, Y5)

                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + (Alçada - ea) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament - 0.01 * PixelsPermm2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + 0.01 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawLine(penFons, X5, Y5, X5, Y6)

                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2 - (Alçada - ea) / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament - 0.01 * PixelsPermm2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + 0.01 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawLine(penFons, X5, Y5, X5, Y6)


                    ' This is the height dimension at x = Alçada/2 + 0.45·PixelsPermm, right of
                    ' the section, running from y = 0 to Amplada plus overshoot. The two short
                    ' horizontal lines after it are its ticks.
                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + PixelsPermm * PorcMarge, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 - 0.01 * PixelsPermm2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2 + 0.01 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawLine(penFons, X5, Y5, X5, Y6)

                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + PixelsPermm * PorcMarge - 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + PixelsPermm * PorcMarge + 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    dibuix.DrawLine(penFons, X5, Y5, X6, Y5)

                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + PixelsPermm * PorcMarge - 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + PixelsPermm * PorcMarge + 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    dibuix.DrawLine(penFons, X5, Y5, X6, Y5)


                    ' This is the flange-thickness dimension at x = Alçada/2 + 0.35·PixelsPermm,
                    ' between the section and the height dimension. It runs from Amplada − ep to
                    ' Amplada, and its ticks follow.
                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo), X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep) - 0.01 * PixelsPermm2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2 + 0.01 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawLine(penFons, X5, Y5, X5, Y6)

                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + (Amplada - ep), Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    dibuix.DrawLine(penFons, X5, Y5, X6, Y5)

                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) - 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + 0.01 * PixelsPermm2, X2, X1, AlçadaT)
                    dibuix.DrawLine(penFons, X5, Y5, X6, Y5)

                    Dim pen1 As New Pen(Color.Red)
                    pen1.Width = 1
                    Dim pen2 As New Pen(Color.YellowGreen)
                    pen2.Width = 1

                    ' Both axes start at the centre of the bounding box (Alçada/2, Amplada/2), not
                    ' at the section's centroid. Red Y runs right to X1 + 0.75·PixelsPermm; green
                    ' Z runs up to Y1 + 0.75·PixelsPermm2. In the 100 by 200 example, both ends
                    ' lie 0.3·408.2 ≈ 122.5 past the centre.
                    Dim PorcZ1 As Double = 0.75
                    Dim Porcz2 As Double = 0.75
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + Amplada / 2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + AlçadaP / 2, X2, X1, AlçadaT)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm) * PorcZ1, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen1, X5, Y5, X6, Y5)

                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + AlçadaP / 2, X2, X1, AlçadaT)
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + Amplada / 2, Y2, Y1, Base)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2) * Porcz2, Y2, Y1, Base)
                    dibuix.DrawLine(pen2, X5, Y5, X5, Y6)

                    'dibuix punta Y
                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + Amplada / 2, Y2, Y1, Base)
                    ' This is the arrowhead of Y: two strokes from the tip, going back
                    ' 0.02·PixelsPermm and ±0.01·PixelsPermm sideways.
                    X5 = TransformarXenXprima(X1 + (PixelsPermm) * PorcZ1, X2, X1, AlçadaT)
                    Y6 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + Amplada / 2 - 0.01 * PixelsPermm, Y2, Y1, Base)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm) * PorcZ1 - 0.02 * PixelsPermm, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen1, X5, Y5, X6, Y6)

                    Y5 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + Amplada / 2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + (PixelsPermm) * PorcZ1, X2, X1, AlçadaT)
                    Y6 = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + Amplada / 2 + 0.01 * PixelsPermm, Y2, Y1, Base)
                    X6 = TransformarXenXprima(X1 + (PixelsPermm) * PorcZ1 - 0.02 * PixelsPermm, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen1, X5, Y5, X6, Y6)

                    'dibuix punta z
                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2) * Porcz2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + AlçadaP / 2, X2, X1, AlçadaT)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2) * Porcz2 - 0.02 * PixelsPermm, Y2, Y1, Base)
                    X6 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + AlçadaP / 2 - 0.01 * PixelsPermm, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen2, X5, Y5, X6, Y6)

                    Y5 = TransformarYenYprima(Y1 + (PixelsPermm2) * Porcz2, Y2, Y1, Base)
                    X5 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + AlçadaP / 2, X2, X1, AlçadaT)
                    Y6 = TransformarYenYprima(Y1 + (PixelsPermm2) * Porcz2 - 0.02 * PixelsPermm, Y2, Y1, Base)
                    X6 = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + AlçadaP / 2 + 0.01 * PixelsPermm, X2, X1, AlçadaT)
                    dibuix.DrawLine(pen2, X5, Y5, X6, Y6)

                    Dim myFont1 As New Font(New FontFamily("arial"), 12)

                    Dim myFont2 As New Font(New FontFamily("arial"), 12)
                    Dim myBrush1 As Brush = Brushes.Red
                    Dim Fletxa1 As String = "Y"
                    ' CooY1 holds a screen x and CooX1 a screen y. DrawString uses them as the
                    ' text's top-left corner, so "Y" lands just past the arrow tip, starting
                    ' slightly above the axis.
                    Dim CooY1 As Double = TransformarXenXprima(X1 + (PixelsPermm) * PorcZ1 + 0.01 * PixelsPermm, X2, X1, AlçadaT)
                    Dim CooX1 As Double = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + ((PixelsPermm2) * PorcTotal - Amplada) / 2 + Amplada / 2 + 0.015 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawString(Fletxa1, myFont1, myBrush1, CooY1, CooX1)

                    Dim myBrush2 As Brush = Brushes.YellowGreen
                    Dim Fletxa2 As String = "Z"
                    ' "Z" starts 0.01·PixelsPermm left of its axis, with its top
                    ' 0.035·PixelsPermm2 above the tip.
                    Dim CooY2 As Double = TransformarXenXprima(X1 + PixelsPermm * PorcMarge + (PixelsPermm * PorcTotal - AlçadaP) / 2 + AlçadaP / 2 - 0.01 * PixelsPermm, X2, X1, AlçadaT)
                    Dim CooX2 As Double = TransformarYenYprima(Y1 + (PixelsPermm2) * Porcz2 + 0.035 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawString(Fletxa2, myFont2, myBrush2, CooY2, CooX2)


                    ' cotes
                    Dim myFont As New Font(New FontFamily("arial"), 12)
                    Dim myBrush As Brush = Brushes.Gray
                    ' The labels print Val of the box text, not m_Dada. Assigning the Double to a
                    ' String formats it with the current culture, so 12.5 may show as 12,5.
                    Dim Cota3 As String = Val(TextBox2.Text)

                    ' The height value sits beside the height dimension line. The halved
                    ' expression equals Amplada/2, so its top edge is at mid-height plus
                    ' 0.015·PixelsPermm2.
                    Dim cooX As Double = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + PixelsPermm * PorcMarge + 0.01 * PixelsPermm, X2, X1, AlçadaT)
                    Dim cooY As Double = TransformarYenYprima((Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2) / 2 + 0.015 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawString(Cota3, myFont, myBrush, cooX, cooY)

                    Dim Cota1 As String = Val(TextBox1.Text)
                    ' For the width value, x is half of the flange's right end (Alçada/2), moved
                    ' left by 0.018·PixelsPermm to roughly centre the text. Its y is
                    ' 0.038·PixelsPermm2 above the width dimension line.
                    Dim coox4 As Double = TransformarXenXprima(((X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2) / 2) - 0.018 * PixelsPermm, X2, X1, AlçadaT)
                    Dim cooY4 As Double = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) + 0.038 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawString(Cota1, myFont, myBrush, coox4, cooY4)

                    Dim Cota2 As String = Val(TextBox4.Text)
                    ' The web-thickness value is centred the same way and placed
                    ' 0.038·PixelsPermm2 above the dimension line under the web.
                    Dim coox5 As Double = TransformarXenXprima(((X1 + (PixelsPermm - PixelsPermm * PorcFondo) - (PixelsPermm * PorcTotal - AlçadaP) / 2) / 2) - 0.018 * PixelsPermm, X2, X1, AlçadaT)
                    Dim cooY5 As Double = TransformarYenYprima(Y1 + PixelsPermm2 * PorcEstirament + 0.038 * PixelsPermm2, Y2, Y1, Base)
                    dibuix.DrawString(Cota2, myFont, myBrush, coox5, cooY5)

                    Dim Cota4 As String = Val(TextBox3.Text)
                    ' The flange-thickness value sits right of its dimension line, with its top
                    ' edge at Amplada − ep/2 + 0.018·PixelsPermm2, near mid-thickness.
                    Dim coox3 As Double = TransformarXenXprima(X1 + (PixelsPermm - PixelsPermm * PorcFondo) + 0.018 * PixelsPermm, X2, X1, AlçadaT)
                    Dim cooY3 As Double = TransformarYenYprima(Y1 + (PixelsPermm2 - PixelsPermm2 * PorcTotalMarge) - ((PixelsPermm2) * PorcTotal - Amplada) / 2 - (ep / 2 - 0.018 * PixelsPermm2), Y2, Y1, Base)
                    dibuix.DrawString(Cota4, myFont, myBrush, coox3, cooY3)




                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' This is a linear map from the world range Xmin..Xmax onto 0..Base pixels, equal to Base·(X −
    ''' Xmin)/(Xmax − Xmin). Example: Xmin −10, Xmax 90, Base 500 and X 40 give m = 5 and n = 50, so
    ''' 250. Xmax must differ from Xmin.
    ''' </summary>
    Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        Dim m As Double = Base / (Xmax - Xmin)
        Dim n As Double = -(Base / (Xmax - Xmin)) * Xmin
        Return (m * X + n)
    End Function

    ''' <summary>
    ''' This map is flipped, so a larger world y lands higher on screen; it simplifies to
    ''' Alçada·(Ymax − Y)/(Ymax − Ymin). Example: Ymin −10, Ymax 90, Alçada 500 and Y 40 give m = −5
    ''' and n = 450, so 250, while Y = Ymax gives 0, the top. Ymax must be nonzero and differ from
    ''' Ymin, since both m and n divide by it.
    ''' </summary>
    Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double
        Dim m As Double = -Alçada / ((1 - Ymin / Ymax) * Ymax)
        Dim n As Double = Alçada / (1 - Ymin / Ymax)
        Return (m * Y + n)
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Marks the dialog as cancelled; m_EsAcceptat stays False.
        m_Cancelat = True
        Close()

    End Sub

    Private Sub FrmSecTe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_Carregat = True
        ' When editing, the name is locked so that only the sizes can change.
        If m_EstemEditantTe = True Then
            TextBox5.ReadOnly = True
        End If
        ' Showing the form first puts the window on screen, so the drawing made through
        ' CreateGraphics lands on a visible surface. This call is not inside Paint, so invalid
        ' starting sizes open a warning at once.
        Show()
        DibuixarTe()

    End Sub

    ''' <summary>
    ''' On Mono the drawing made in Load is wiped when the form is first painted, and nothing else
    ''' repaints it, so every Paint draws the section again, without warnings.
    ''' </summary>
    Private Sub FrmSecTe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The flag is raised only for this one call. It keeps FrmAvis2 from being recreated or
        ' shown on a repaint; otherwise every repaint with bad sizes would open another warning.
        m_Pintant = True
        DibuixarTe()
        m_Pintant = False
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Only Enter (carriage return) redraws. Other keys just edit the text, so the picture lags
        ' the boxes until Enter, a warning's disposal or a repaint.
        If e.KeyChar = ChrW(Keys.Enter) Then
            DibuixarTe()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            DibuixarTe()

        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            DibuixarTe()
        End If
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            DibuixarTe()
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order, and only the first failure warns. The form stays open until all
    ''' pass. m_Dada1..4 are read again from the text boxes first, so a value typed without Enter is
    ''' checked too.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_Dada1 = Val(TextBox1.Text)
        m_Dada2 = Val(TextBox2.Text)
        m_Dada3 = Val(TextBox3.Text)
        m_Dada4 = Val(TextBox4.Text)

        ' Zeros are checked on the raw box values and reported modally with FrmAvisDades. When it
        ' closes, its FormClosing handler puts a default into the first zero box, and Button1 must
        ' be clicked again.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 Or Val(TextBox4.Text) = 0 Then
            Me.FrmAvisDades = New FrmAvisDades
            Me.FrmAvisDades.ShowDialog()


        ElseIf (m_Dada1 < 10 Or m_Dada2 < 10 Or m_Dada3 < 2 Or m_Dada4 < 2) Then
            ' Here the warning is modal, unlike in DibuixarTe. Closing it still runs
            ' FrmAvis2_FormClosing, which corrects one box, so the user has to click Button1
            ' again.
            Me.FrmAvis2 = New FrmAvis2
            Me.FrmAvis2.ShowDialog()

        ElseIf (m_Dada1 < m_Dada4 Or m_Dada2 < m_Dada3) Then
            Me.FrmAvis2 = New FrmAvis2
            Me.FrmAvis2.ShowDialog()

        ElseIf TextBox5.Text = Nothing Then
            ' In Visual Basic, comparing a String to Nothing with = is also True for an empty
            ' string, so a blank name is caught here.
            Me.FrmAvisNom = New FrmAvisNom
            Me.FrmAvisNom.ShowDialog()

        Else

            ' This is the only place that sets m_EsAcceptat. The form closes with m_Dada1..4
            ' holding the values just checked.
            m_EsAcceptat = True

            Close()
        End If
    End Sub

    Private Sub FrmAvis2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvis2.Disposed
        ' Redraws once the warning is gone. This call is not inside Paint, so if the sizes are
        ' still invalid, a new FrmAvis2 is created and shown, repeating until every check passes.
        DibuixarTe()
    End Sub

    Private Sub FrmAvis2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvis2.FormClosing

        ' Corrects only the first failing check, in the order DibuixarTe uses: width below 10
        ' becomes 10, height below 10 becomes 10, flange thickness below 2 becomes 2, and web
        ' thickness below 2 becomes 2. After those, the width is raised to the web thickness, then
        ' the height to the flange thickness. Example: width 8 with web 1 sets the width to 10
        ' now; the redraw warns again, and the next close sets the web to 2.
        Dim Dada1 As Double = Val(TextBox1.Text)
        Dim Dada2 As Double = Val(TextBox2.Text)
        Dim Dada3 As Double = Val(TextBox3.Text)
        Dim Dada4 As Double = Val(TextBox4.Text)
        Dim Valor As Double
        If Dada1 < 10 Then
            Valor = 10
            TextBox1.Text = Valor
        ElseIf Dada2 < 10 Then
            Valor = 10
            TextBox2.Text = Valor
        ElseIf Dada3 < 2 Then
            Valor = 2
            TextBox3.Text = Valor
        ElseIf Dada4 < 2 Then
            Valor = 2
            TextBox4.Text = Valor

        ElseIf (Dada1 < Dada4) Then
            Valor = Dada4
            ' Written with the invariant culture so the decimal separator is '.', the only one Val
            ' reads. Written as 12,5, the value would be read back as 12.
            TextBox1.Text = Valor.ToString(CultureInfo.InvariantCulture)

        ElseIf (Dada2 < Dada3) Then
            Valor = Dada3
            TextBox2.Text = Valor.ToString(CultureInfo.InvariantCulture)
        End If

    End Sub

    Private Sub FrmAvis2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmAvis2.Load
        ' As the warning loads, this copies the raw box values into its Dada1..Dada4 fields. The
        ' values come from the boxes, not from m_Dada1..4, which may still hold older numbers.
        Dim Dada1 As Double = Val(TextBox1.Text)
        Dim Dada2 As Double = Val(TextBox2.Text)
        Dim Dada3 As Double = Val(TextBox3.Text)
        Dim Dada4 As Double = Val(TextBox4.Text)

        Me.FrmAvis2.Dada1 = Dada1
        Me.FrmAvis2.Dada2 = Dada2
        Me.FrmAvis2.Dada3 = Dada3
        Me.FrmAvis2.Dada4 = Dada4

    End Sub

    Private Sub FrmAvisDades_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisDades.Disposed
        ' Redraws after the zero warning is disposed, using the default just placed in a box.
        DibuixarTe()
    End Sub

    Private Sub FrmAvisDades_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvisDades.FormClosing
        ' Fills only the first box that reads 0, using the same minimums as elsewhere (10 for the
        ' outer sizes, 2 for the thicknesses). Any later zero boxes wait for the next Button1
        ' click.
        Dim Valor As Double
        If Val(TextBox1.Text) = 0 Then
            Valor = 10
            TextBox1.Text = Valor
        ElseIf Val(TextBox2.Text) = 0 Then
            Valor = 10
            TextBox2.Text = Valor
        ElseIf Val(TextBox3.Text) = 0 Then
            Valor = 2
            TextBox3.Text = Valor
        ElseIf Val(TextBox4.Text) = 0 Then
            Valor = 2
            TextBox4.Text = Valor
        End If


    End Sub

    Private Sub FrmAvisEditar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisEditar.Disposed
        ' Redraws after this warning form is disposed, like the other warning handlers.
        DibuixarTe()
    End Sub

    Private Sub FrmAvisNom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisNom.Disposed
        ' Redraws after the missing-name warning is disposed.
        DibuixarTe()
    End Sub

    ''' <summary>
    ''' Because these fields are WithEvents, the Handles clauses above follow whichever instance
    ''' each field holds. Assigning a New form to a field moves those handlers to it.
    ''' </summary>
    Private WithEvents FrmAvis2 As FrmAvis2
    Private WithEvents FrmAvisDades As FrmAvisDades
    Private WithEvents FrmAvisEditar As FrmAvisEditar
    Private WithEvents FrmAvisNom As FrmAvisNom

End Class
