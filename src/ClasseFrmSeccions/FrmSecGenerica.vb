Imports Clase_Seccio.Operacions_de_les_seccions

''' <summary>
''' Dialog for a generic section. The caller reads the entered values from the text boxes and checks
''' m_EsAcceptat and m_Cancelat after the dialog closes.
''' </summary>
Public Class FrmSecGenerica


#Region "Declaració de variables."
    Public m_Dada1 As Double
    Public m_Dada2 As Double
    ''' <summary>
    ''' Closing from the title bar leaves both m_EsAcceptat and m_Cancelat False.
    ''' </summary>
    Public m_Carregat As Boolean = False
    Public m_EsAcceptat As Boolean = False
    Public m_Cancelat As Boolean = False
    'Per indiciar quan estem editant una genèrica.
    Public m_EstemEditantGenerica As Boolean = False
    'Cert mentre el Paint redibuixa: llavors no s'obre cap avís
    Private m_Pintant As Boolean = False

#End Region

#Region "Declaració de formularis."
    ''' <summary>
    ''' Assigning a new instance to a WithEvents field moves its handlers to that instance, so only
    ''' the latest warning form raises FormClosing and Disposed here.
    ''' </summary>
    Private WithEvents FrmAvis6 As FrmAvis6
    Private WithEvents FrmAvisDades As FrmAvisDades
    Private WithEvents FrmAvisEditar As FrmAvisEditar
    Private WithEvents FrmAvisNom As FrmAvisNom
#End Region

#Region "Procediment per dibuixar la secció genèrica."
    ''' <summary>
    ''' Draws with CreateGraphics, so the picture is not kept and the next repaint of the form
    ''' erases it. This is why the warning handlers and the Paint handler call this method again.
    ''' </summary>
    Public Sub DibuixarGenerica()
 
        Dim Grafic As System.Drawing.Graphics = Me.CreateGraphics()

        'Per si apareix el formulari en el que demana que es doni valors pel DE.
        If Not m_Pintant Then Me.FrmAvis6 = New FrmAvis6

        'Si no hi ha dades en alguna de les tres mides deixem de intentar dibuixar.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 _
        Or Val(TextBox4.Text) = 0 Or Val(TextBox5.Text) = 0 Then
            ' Val reads empty or non-numeric text as 0 and stops at the first invalid character,
            ' e.g. "3,5" gives 3. A zero here leaves without a warning and keeps the old picture.
            GoTo PuntFinal
        End If

        'escalem a (30,30).
        m_Dada1 = 30
        ' The figure size is fixed at 30 x 30. The entered values only decide whether it is drawn,
        ' not its shape.
        m_Dada2 = 30

        'Si la mides són negatives sortim mig formulari i tornem a netejar.
        If Val(TextBox1.Text) < 0 Or Val(TextBox2.Text) < 0 Or Val(TextBox3.Text) < 0 _
            Or Val(TextBox4.Text) < 0 Or Val(TextBox5.Text) < 0 Then

            Me.FrmAvis6.Dada1 = Val(TextBox1.Text)
            Me.FrmAvis6.Dada2 = Val(TextBox2.Text)
            Me.FrmAvis6.Dada3 = Val(TextBox3.Text)
            Me.FrmAvis6.Dada4 = Val(TextBox4.Text)
            Me.FrmAvis6.Dada5 = Val(TextBox5.Text)

            ' Shown modeless, so the method returns at once. The fields are corrected in
            ' FrmAvis6_FormClosing.
            If Not m_Pintant Then Me.FrmAvis6.Show()

        Else
            'Faig l'escalat ja que el DE és prou gran per fer l'escalat.
            Dim df1 = m_Dada1
            Dim df2 = m_Dada2
            Dim D2 As Double = Me.Size.Width
            Dim D1 As Double = Me.Size.Height


            'Desplaçament de l'eix coordenat en Yprima i Xprima
            Dim desplaçbaseYprima As Double = 0.05 ' intervals de 0.05
            Dim desplaçaltXprima As Double = 0.1 ' intervals de 0.1

            'Àrees de dibuix volguda. És a dir, volem que entre per exemple en un u.quadrat.
            Dim Areaqdibujo As Double = 0.7
            Dim AreaHdibujo As Double = 0.7
            Dim AreaBdibujo As Double = 0.7
            Dim Areaadibujo As Double = 0.7


            'Pla en el que volem dibuixar tota la secció.

            Dim PlBase As New System.Drawing.Pen(Color.White)
            PlBase.Width = 2

            Dim Plaxissec As New System.Drawing.Pen(Color.Gray)
            Plaxissec.Width = 1

            'Per posar el fons de color negre.
            Grafic.Clear(Color.Black)

            'Marges que queden fora de l'àrea de dibuix.
            Dim MargeY As Double = 1 - desplaçbaseYprima - AreaHdibujo
            ' MargeY = 1 - 0.05 - 0.7 = 0.25 and MargeX = 1 - 0.1 - 0.7 = 0.2.
            Dim MargeX As Double = 1 - desplaçaltXprima - Areaqdibujo

            Dim Alçada As Double
            Dim Amplada As Double

            'Observem que pel donat.
            Amplada = df1
            Alçada = df2

            Dim Alçadadibujo As Double
            Dim Amplantadibujo As Double

            Alçadadibujo = Alçada / (AreaBdibujo)
            Amplantadibujo = Amplada / (Areaadibujo)
            Dim Areaadibujo1 As Double
            ' With 30 and 0.7, this gives 30 / 0.7 / 0.7 ≈ 61.22 for both Areaadibujo1 and
            ' Areaqdibujo1.
            Areaadibujo1 = Amplantadibujo / Areaqdibujo
            Dim Areaqdibujo1 As Double
            Areaqdibujo1 = Alçadadibujo / AreaHdibujo

            'Límits del pla de dibuix.
            Dim Ax1 As Double = 0 - desplaçaltXprima * Areaadibujo1 - (Areaadibujo1 * Areaqdibujo - Amplada) / 2
            ' Ax1 = -6.12 - (42.86 - 30) / 2 ≈ -12.55 and Ay1 ≈ -9.49, so Axmax ≈ 48.67 and Aymax
            ' ≈ 51.73.
            Dim Ay1 As Double = 0 - desplaçbaseYprima * Areaqdibujo1 - (Areaqdibujo1 * AreaHdibujo - Alçada) / 2
            Dim Axmax As Double = Ax1 + Areaadibujo1
            Dim Aymax As Double = Ay1 + Areaqdibujo1

            'Llistat de punts dels fronts de la secció.

            Dim PuntF1 As New System.Drawing.PointF(150, 300)
            ' The outline is in fixed pixels and does not follow the form size or the entered
            ' values, while the axes below scale with the form size.
            Dim PuntF2 As New System.Drawing.PointF(120, 500)
            Dim PuntF3 As New System.Drawing.PointF(250, 530)
            Dim PuntF4 As New System.Drawing.PointF(270, 520)
            Dim PuntF5 As New System.Drawing.PointF(400, 530)
            Dim PuntF6 As New System.Drawing.PointF(500, 320)
            Dim PuntF7 As New System.Drawing.PointF(400, 290)
            Dim PuntF8 As New System.Drawing.PointF(250, 300)
            Dim PuntF9 As New System.Drawing.PointF(200, 150)
            Dim PuntF10 As New System.Drawing.PointF(150, 300)

            ' DrawBeziers needs 3n + 1 points. Ten points give three curves, and the first point
            ' equals the last to close the outline.
            Dim pf(0 To 9) As System.Drawing.PointF

            'Dibuixem el contorn
            pf(0) = PuntF1
            pf(1) = PuntF2
            pf(2) = PuntF3
            pf(3) = PuntF4
            pf(4) = PuntF5
            pf(5) = PuntF6
            pf(6) = PuntF7
            pf(7) = PuntF8
            pf(8) = PuntF9
            pf(9) = PuntF10

            'Fem un contorn amb els punts.
            Grafic.DrawBeziers(PlBase, pf)

            'COMENCEM A DIBUIXAR EL CONTORN.
            Dim Lcolor As System.Drawing.Color = Color.FromArgb(110, 100, 100, 100)

            'Borde de dibujo
            Dim Brocha As New SolidBrush(Lcolor)

            'Definimos el path
            Dim Tracado As System.Drawing.Graphics = Me.CreateGraphics
            ' The fill is drawn after the outline, so the translucent grey (alpha 110) lies over
            ' the white stroke.
            Dim GraficasPath As New System.Drawing.Drawing2D.GraphicsPath
            GraficasPath.AddBeziers(pf)

            'Remplimos lo que hemos dibujado
            Dim Relleno As New Region(GraficasPath)
            Tracado.FillRegion(Brocha, Relleno)

            'Cambio de Base.
            Dim Ax1prima As Double
            Dim Ay1prima As Double
            Dim Ay2prima As Double

            Dim Ax2prima As Double
            Dim Ax3prima As Double

            'Dibujo del eje principal de inercia 1 - 1 primo.
            Ax1prima = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX), Axmax, Ax1, D2)
            ' The vertical line sits at 0.8 of the width. It runs from 0.6 of the height, the
            ' centroid level, up to about 0.33.
            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2, Aymax, Ay1, D1)
            Ay2prima = TransformarYenYprima(Ay1 + (Areaqdibujo1 - Areaqdibujo1 * MargeY) - (Areaqdibujo1 * AreaHdibujo - df2) / 2 + 0.03 * Areaqdibujo1, Aymax, Ay1, D1)
            Grafic.DrawLine(Plaxissec, CInt(Ax1prima), CInt(Ay1prima), CInt(Ax1prima), CInt(Ay2prima))

            'Marca sobre el eje principal de inercia 1-1.
            Ay2prima = TransformarYenYprima(Ay1 + (Areaqdibujo1 - Areaqdibujo1 * MargeY) - (Areaqdibujo1 * AreaHdibujo - df2) / 2 + 0.022 * Areaqdibujo1, Aymax, Ay1, D1)
            ' Short horizontal tick across the vertical line, ±0.01 of the span around it.
            Ax2prima = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX) - 0.01 * Areaqdibujo1, Axmax, Ax1, D2)
            Ax3prima = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX) + 0.01 * Areaqdibujo1, Axmax, Ax1, D2)
            Grafic.DrawLine(Plaxissec, CInt(Ax2prima), CInt(Ay2prima), CInt(Ax3prima), CInt(Ay2prima))

            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2, Aymax, Ay1, D1)
            Ay2prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2 + 0.02 * Areaqdibujo1, Aymax, Ay1, D1)
            Ax2prima = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX), Axmax, Ax1, D2)
            Ax3prima = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX) + 0.01 * Areaqdibujo1, Axmax, Ax1, D2)
            ' This stroke and the next form the arrowhead at the centroid end.
            Grafic.DrawLine(Plaxissec, CInt(Ax2prima), CInt(Ay1prima), CInt(Ax3prima), CInt(Ay2prima))

            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2, Aymax, Ay1, D1)
            Ay2prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2 + 0.02 * Areaqdibujo1, Aymax, Ay1, D1)
            Ax2prima = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX), Axmax, Ax1, D2)
            Ax3prima = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX) - 0.01 * Areaqdibujo1, Axmax, Ax1, D2)
            Grafic.DrawLine(Plaxissec, CInt(Ax2prima), CInt(Ay1prima), CInt(Ax3prima), CInt(Ay2prima))


            'Dibujo de los ejes principales de inercia 2-2 primo.
            Dim PlEE As New System.Drawing.Pen(Color.Red)
            PlEE.Width = 1

            Dim PlEE2 As New System.Drawing.Pen(Color.YellowGreen)
            PlEE2.Width = 1

            Dim Areaqdibujo2 As Double
            Dim Areaadibujo2 As Double
            Areaqdibujo2 = 0.73
            Areaadibujo2 = 0.7

            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2, Aymax, Ay1, D1)
            ' The red Y axis runs at 0.6 of the height, from 0.45 to 0.73 of the width.
            Ax2prima = TransformarXenXprima(Ax1 + Areaadibujo1 * desplaçaltXprima + (Areaadibujo1 * Areaqdibujo - df1) / 2 + df1 / 2, Axmax, Ax1, D2)
            Ax3prima = TransformarXenXprima(Ax1 + Areaadibujo1 * Areaqdibujo2, Axmax, Ax1, D2)
            Grafic.DrawLine(PlEE, CInt(Ax2prima), CInt(Ay1prima), CInt(Ax3prima), CInt(Ay1prima))

            Ax1prima = TransformarXenXprima(Ax1 + Areaadibujo1 * desplaçaltXprima + (Areaadibujo1 * Areaqdibujo - df1) / 2 + df1 / 2, Axmax, Ax1, D2)
            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2, Aymax, Ay1, D1)
            ' The green Z axis starts at the same point, 0.45 of the width, and rises from 0.6 to
            ' 0.3 of the height.
            Ay2prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * Areaadibujo2, Aymax, Ay1, D1)
            Grafic.DrawLine(PlEE2, CInt(Ax1prima), CInt(Ay1prima), CInt(Ax1prima), CInt(Ay2prima))


            'Fletjen dels eixos 2-2 primo.
            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2, Aymax, Ay1, D1)
            Ax1prima = TransformarXenXprima(Ax1 + Areaadibujo1 * Areaqdibujo2, Axmax, Ax1, D2)
            Ay2prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2 - 0.01 * Areaadibujo1, Aymax, Ay1, D1)
            Ax2prima = TransformarXenXprima(Ax1 + Areaadibujo1 * Areaqdibujo2 - 0.02 * Areaadibujo1, Axmax, Ax1, D2)
            Grafic.DrawLine(PlEE, CInt(Ax1prima), CInt(Ay1prima), CInt(Ax2prima), CInt(Ay2prima))

            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2, Aymax, Ay1, D1)
            Ax1prima = TransformarXenXprima(Ax1 + Areaadibujo1 * Areaqdibujo2, Axmax, Ax1, D2)
            Ay2prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2 + 0.01 * Areaadibujo1, Aymax, Ay1, D1)
            Ax2prima = TransformarXenXprima(Ax1 + Areaadibujo1 * Areaqdibujo2 - 0.02 * Areaadibujo1, Axmax, Ax1, D2)
            Grafic.DrawLine(PlEE, CInt(Ax1prima), CInt(Ay1prima), CInt(Ax2prima), CInt(Ay2prima))

            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * Areaadibujo2, Aymax, Ay1, D1)
            Ax1prima = TransformarXenXprima(Ax1 + Areaadibujo1 * desplaçaltXprima + (Areaadibujo1 * Areaqdibujo - df1) / 2 + df1 / 2, Axmax, Ax1, D2)
            Ay2prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * Areaadibujo2 - 0.02 * Areaadibujo1, Aymax, Ay1, D1)
            Ax2prima = TransformarXenXprima(Ax1 + Areaadibujo1 * desplaçaltXprima + (Areaadibujo1 * Areaqdibujo - df1) / 2 + df1 / 2 - 0.01 * Areaadibujo1, Axmax, Ax1, D2)
            Grafic.DrawLine(PlEE2, CInt(Ax1prima), CInt(Ay1prima), CInt(Ax2prima), CInt(Ay2prima))

            Ay1prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * Areaadibujo2, Aymax, Ay1, D1)
            Ax1prima = TransformarXenXprima(Ax1 + Areaadibujo1 * desplaçaltXprima + (Areaadibujo1 * Areaqdibujo - df1) / 2 + df1 / 2, Axmax, Ax1, D2)
            Ay2prima = TransformarYenYprima(Ay1 + Areaqdibujo1 * Areaadibujo2 - 0.02 * Areaadibujo1, Aymax, Ay1, D1)
            Ax2prima = TransformarXenXprima(Ax1 + Areaadibujo1 * desplaçaltXprima + (Areaadibujo1 * Areaqdibujo - df1) / 2 + df1 / 2 + 0.01 * Areaadibujo1, Axmax, Ax1, D2)
            Grafic.DrawLine(PlEE2, CInt(Ax1prima), CInt(Ay1prima), CInt(Ax2prima), CInt(Ay2prima))

            'Nombrar los ejes principales de inercia, con el C.D.G.
            Dim Tipus As New Font(New FontFamily("arial"), 12)
            Dim Tipus2 As New Font(New FontFamily("arial"), 12)

            Dim Brush2eixos As System.Drawing.Brush = System.Drawing.Brushes.Red
            Dim text2 As String = "Y"
            Dim Ax2 As Double
            Dim Ay2 As Double
            ' The labels sit just past the arrow tips.
            Ax2 = TransformarXenXprima(Ax1 + Areaadibujo1 * Areaqdibujo2 + 0.01 * Areaadibujo1, Axmax, Ax1, D2)
            Ay2 = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2 + 0.015 * Areaqdibujo1, Aymax, Ay1, D1)

            Grafic.DrawString(text2, Tipus, Brush2eixos, Ax2, Ay2)

            Dim Brush1eixos As System.Drawing.Brush = System.Drawing.Brushes.YellowGreen
            Dim text1 As String = "Z"
            Dim Ax1s As Double
            Dim Ay1s As Double
            Ax1s = TransformarXenXprima(Ax1 + Areaadibujo1 * desplaçaltXprima + (Areaadibujo1 * Areaqdibujo - df1) / 2 + df1 / 2 - 0.01 * Areaadibujo1, Axmax, Ax1, D2)
            Ay1s = TransformarYenYprima(Ay1 + Areaqdibujo1 * Areaadibujo2 + 0.035 * Areaqdibujo1, Aymax, Ay1, D1)

            Grafic.DrawString(text1, Tipus2, Brush1eixos, Ax1s, Ay1s)

            'Indicar el C.D.G.
            Dim Tipus1 As New Font(New FontFamily("arial"), 12)

            Dim BrushCDG As System.Drawing.Brush = System.Drawing.Brushes.Gray
            Dim textCDG As String = "C.d.g."

            Dim AxCDG As Double
            Dim AyCDG As Double
            ' The "C.d.g." label lands near 0.81 of the width and 0.45 of the height.
            AxCDG = TransformarXenXprima(Ax1 + (Areaadibujo1 - Areaadibujo1 * MargeX) + 0.01 * Areaadibujo1, Axmax, Ax1, D2)
            AyCDG = TransformarYenYprima(Ay1 + Areaqdibujo1 * desplaçbaseYprima + (Areaqdibujo1 * AreaHdibujo - df2) / 2 + df2 / 2 + 0.15 * Areaqdibujo1, Aymax, Ay1, D1)

            Grafic.DrawString(textCDG, Tipus1, BrushCDG, AxCDG, AyCDG)
        End If


PuntFinal:
    End Sub
#End Region

#Region "Funcions de transformació de Punts."
    ''' <summary>
    ''' Straight line sending Xmin to 0 and Xmax to Base. The midpoint goes to Base / 2, and Xmax
    ''' must differ from Xmin.
    ''' </summary>
    Public Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        'S'ha d'entendre el funcionament de la recta que en el plà 1P2P uneix pel eix de les Xs els punts (Xmin,0), (Xmax,Base) en el Pla.
        'Per a mi 1P2P = Xprima = x' = X* , Ximax = Xmax, X = Ximin.

        Dim Pendient As Double = Base / (Xmax - Xmin)
        Dim Ordenada As Double = -Base / (Xmax - Xmin) * Xmin
        Return Pendient * X + Ordenada

    End Function

    ''' <summary>
    ''' Sends Ymin to Alçada and Ymax to 0, so larger Y is higher on screen. The slope reduces to
    ''' -Alçada / (Ymax - Ymin). Ymax must be non-zero and differ from Ymin. For example, Ay1 +
    ''' 24.49 (0.4 of the span) gives 0.6 × Alçada.
    ''' </summary>
    Public Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double
        'S'ha d'entendre el funcionament de la recta que en el plà 1P2P uneix pel eix de les Xs els punts (Ymin,Alçada), (Ymax,0) en el Pla.
        'Per a mi 1P2P = Yprima = y' = Y* , Yimax = Ymax, X = Yimin.

        Dim Pendient As Double = -Alçada / ((1 - Ymin / Ymax) * Ymax)
        Dim Ordenada As Double = Alçada / (1 - Ymin / Ymax)
        Return Pendient * Y + Ordenada

    End Function
#End Region

#Region "Funciones controles del usuario."

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Enter (character 13) redraws with the current values.
        If e.KeyChar = Chr(13) Then DibuixarGenerica()

    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        If e.KeyChar = Chr(13) Then DibuixarGenerica()

    End Sub
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress

        If e.KeyChar = Chr(13) Then DibuixarGenerica()

    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress

        If e.KeyChar = Chr(13) Then DibuixarGenerica()

    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress

        If e.KeyChar = Chr(13) Then DibuixarGenerica()

    End Sub

    Private Sub FrmSecGenerica_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.m_Carregat = True

        'Si estem editant un Perfil Genèric el que no pot passar és que es pugui canviar el tipus de element.

        If m_EstemEditantGenerica Then
            ' When editing, the section name is locked.
            Me.TextBox7.ReadOnly = True
        End If


        ' Shown before drawing, so the drawing lands on a visible window and is not wiped by the
        ' first paint.
        Me.Show()
        Me.DibuixarGenerica()

    End Sub

    ''' <summary>
    ''' On Mono the drawing made in Load is wiped when the form is first painted, and nothing else
    ''' repaints it, so every Paint draws the section again, without warnings.
    ''' </summary>
    Private Sub FrmSecGenerica_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        m_Pintant = True
        Me.DibuixarGenerica()
        m_Pintant = False
    End Sub

#End Region

#Region "Copa en acceptar o cancelar."

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'Si l'envio a false totes les dades s'esborren.
        Me.m_Cancelat = True
        ' The values in the boxes are left as they are; only the flag tells the caller to discard
        ' them.
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'Asignem totes les dades a la variables globals per poder capturar-les des de FrmPerfilsGenerica
        'en cas que les dades estiguin completades.

        'Si no hi ha dades en alguna de les tres mides deixem de intentar dibuixar.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 _
        Or Val(TextBox4.Text) = 0 Or Val(TextBox5.Text) = 0 Then

            ' Zero is checked before negatives, so fields with both show the missing-data warning
            ' first.
            Me.FrmAvisDades = New FrmAvisDades
            Me.FrmAvisDades.ShowDialog()

        Else

            'Si la mides són negatives sortim mig formulari i tornem a netejar.
            If Val(TextBox1.Text) < 0 Or Val(TextBox2.Text) < 0 Or Val(TextBox3.Text) < 0 Or Val(TextBox4.Text) < 0 Or Val(TextBox5.Text) < 0 Then

                ' This instance gets no Dada values, unlike the one in DibuixarGenerica.
                Me.FrmAvis6 = New FrmAvis6
                Me.FrmAvis6.ShowDialog()

            Else

                ' In VB string comparison vbNullString equals "", so an empty name is refused, but
                ' a name of only spaces passes.
                If Me.TextBox7.Text = vbNullString Then

                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'Si no hi ha nom de secció anomenem un altre forms
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                    Me.FrmAvisNom = New FrmAvisNom
                    Me.FrmAvisNom.ShowDialog()

                Else

                    ' The only path that sets m_EsAcceptat: all five values non-zero, none
                    ' negative, and a name given.
                    m_EsAcceptat = True
                    Me.Close()
                End If

            End If
        End If

    End Sub
#End Region

#Region "Formularis auxiliars."
    Private Sub FrmAvis6_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvis6.Disposed
        Me.DibuixarGenerica()

    End Sub
    Private Sub FrmAvis6_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvis6.FormClosing

        Dim Dad1 As Double = Val(TextBox1.Text)
        Dim Dad2 As Double = Val(TextBox2.Text)
        Dim Dad3 As Double = Val(TextBox3.Text)
        Dim Dad4 As Double = Val(TextBox4.Text)
        Dim Dad5 As Double = Val(TextBox5.Text)

        Dim Substituida As Double

        ' This fires for any value below 1, not only negatives, e.g. 0.5 becomes 1. Only the first
        ' such field is reset per close, so the others stay until the next warning.
        If Dad1 < 1 Then

            Substituida = 1
            TextBox1.Text = Substituida

        ElseIf Dad2 < 1 Then

            Substituida = 1
            TextBox2.Text = Substituida

        ElseIf Dad3 < 1 Then

            Substituida = 1
            TextBox3.Text = Substituida

        ElseIf Dad4 < 1 Then

            Substituida = 1
            TextBox4.Text = Substituida

        ElseIf Dad5 < 1 Then

            Substituida = 1
            TextBox5.Text = Substituida

        End If


    End Sub

    Private Sub FrmAvisDades_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisDades.Disposed
        Me.DibuixarGenerica()

    End Sub
    Private Sub FrmAvisDades_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvisDades.FormClosing

        Dim Substituida As Double

        ' Resets only the first field that Val reads as 0, including empty or non-numeric text, to
        ' "1".
        If Val(TextBox1.Text) = 0 Then

            Substituida = 1
            TextBox1.Text = Substituida

        ElseIf Val(TextBox2.Text) = 0 Then

            Substituida = 1
            TextBox2.Text = Substituida

        ElseIf Val(TextBox3.Text) = 0 Then

            Substituida = 1
            TextBox3.Text = Substituida

        ElseIf Val(TextBox4.Text) = 0 Then

            Substituida = 1
            TextBox4.Text = Substituida

        ElseIf Val(TextBox5.Text) = 0 Then

            Substituida = 1
            TextBox5.Text = Substituida

        End If


    End Sub
    Private Sub FrmAvisEditar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisEditar.Disposed
        Me.DibuixarGenerica()

    End Sub
    Private Sub FrmAvisNom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisNom.Disposed
        Me.DibuixarGenerica()

    End Sub

#End Region


End Class
