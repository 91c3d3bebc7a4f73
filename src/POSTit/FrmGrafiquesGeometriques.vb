''' <summary>
''' Displays two borderless, top-most chart windows stacked at the top of the screen. The upper one
''' plots the tendon profile from MatriuDeZ and the lower one plots its slope from MatriuDePendents.
''' Both charts are created, sized from this form's dimensions, styled and drawn when the form is
''' first shown, and they are disposed when it closes. A click on either chart sends its X
''' coordinate to both charts, so the two stay marked at the same position along the tendon.
''' </summary>
Public Class FrmGrafiquesGeometriques

    ''' <summary>
    ''' Both fields stay Nothing until the Shown handler creates the charts; WithEvents lets the
    ''' MouseClick handlers below attach to them.
    ''' </summary>
    Public WithEvents Grafic1 As FrmGrafics.ClasseGrafics
    Public WithEvents Grafic2 As FrmGrafics.ClasseGrafics

    ''' <summary>
    ''' Each array is declared with bounds (1, 1), i.e. 2 by 2. The Shown handler reads these fields
    ''' once, so callers must assign the real matrices before the form is shown.
    ''' </summary>
    Public MatriuDeZ(1, 1) As Double
    Public MatriuDePendents(1, 1) As Double
    Public MatriuDeCurvatures(1, 1) As Double

    ''' <summary>
    ''' The charts are separate top-level windows, so closing this form does not close them. They are
    ''' disposed: Mono ignores Close on a form while another, modal, form is the active one (this
    ''' dialog, when the user closes it), and a chart left on screen would then be clicked.
    ''' </summary>
    Private Sub FrmGrafiquesGeometriques_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Grafic1.Dispose()
        Me.Grafic2.Dispose()
    End Sub

    Private Sub FrmGrafiquesGeometriques_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Sizes come from this form after it has appeared, and each chart gets half of its height.
        Dim AlçaDeLaFinestra As Double = Me.Height
        Dim AmplariDeLaFinestra As Double = Me.Width
        Dim AlçaDelsGrafics As Double = AlçaDeLaFinestra / 2
        'Instancio les bases
        Me.Grafic1 = New FrmGrafics.ClasseGrafics
        Me.Grafic2 = New FrmGrafics.ClasseGrafics

        Dim TamanyDelForm1 As System.Drawing.Size = New System.Drawing.Size
        Dim PosicioDelForm1 As System.Drawing.Point = New System.Drawing.Point
        Dim TamanyDelForm2 As System.Drawing.Size = New System.Drawing.Size
        Dim PosicioDelForm2 As System.Drawing.Point = New System.Drawing.Point
        TamanyDelForm1.Height = CInt(AlçaDelsGrafics - 10)
        TamanyDelForm1.Width = CInt(AmplariDeLaFinestra - 10)
        ' As top-level windows, the charts use screen coordinates, so (5, 30) is measured from the
        ' screen corner, not from this form.
        PosicioDelForm1.X = 5
        PosicioDelForm1.Y = 30

        Me.Grafic1.Size = TamanyDelForm1
        Me.Grafic1.Location = PosicioDelForm1
        Me.Grafic1.m_VolsMenuStrip = False

        Me.Grafic1.FormBorderStyle = FormBorderStyle.None
        ' Without a border and with TopMost set, the chart is drawn over this dialog instead of
        ' behind it.
        Me.Grafic1.TopMost = True
        ' Manual start position makes Show honour the Location set above instead of a position
        ' chosen by Windows Forms.
        Me.Grafic1.StartPosition = FormStartPosition.Manual
        Me.Grafic1.WindowState = FormWindowState.Normal
        Me.Grafic1.BackColor = Color.Black
        Dim LlapisDeLesLiniesDelsEixosPrincipals As New Pen(Color.White)
        LlapisDeLesLiniesDelsEixosPrincipals.Width = 2
        ' Lines drawn with a transparent pen leave no visible mark.
        Dim LlapisDeLesLiniesXzeroiYzero As New Pen(Color.Transparent)
        LlapisDeLesLiniesXzeroiYzero.Width = 1
        Dim LlapisDeLesLiniesDeDivisionsXiY As New Pen(Color.LightGray)
        LlapisDeLesLiniesDeDivisionsXiY.Width = 1
        Dim LlapisDeLaLiniaDelGrafic As New Pen(Color.FromArgb(255, 187, 191, 0))
        LlapisDeLaLiniaDelGrafic.Width = 2
        Me.Grafic1.FontDelTitol = New Font(New FontFamily("arial"), 20)
        Me.Grafic1.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        Me.Grafic1.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        Me.Grafic1.PinzellDelTitol = Brushes.White
        Me.Grafic1.PinzellDeLesUnitats = Brushes.White
        Me.Grafic1.PinzellDelsNumerosDeLesUnitats = Brushes.White

        Me.Grafic1.LlapisDeLesLiniesDelsEixosPrincipals = LlapisDeLesLiniesDelsEixosPrincipals
        Me.Grafic1.LlapisDeLesLiniesXzeroiYzero = LlapisDeLesLiniesXzeroiYzero
        Me.Grafic1.LlapisDeLesLiniesDeDivisionsXiY = LlapisDeLesLiniesDeDivisionsXiY
        Me.Grafic1.LlapisDeLaLiniaDelGrafic = LlapisDeLaLiniaDelGrafic


        Me.Grafic1.Colordefons = Color.Black




        ' These layout fractions are repeated for Grafic2 with one difference:
        ' TanPerUPerDefinirLaPosicioXDeLesUnitatsY is 0.07 there instead of 0.05. Change both
        ' blocks together.
        Me.Grafic1.MargeInferiorDelRecuadreDelGrafic = 0.15
        Me.Grafic1.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7

        Me.Grafic1.MargeEsquerraDelRecuadreDelGrafic = 0.15
        Me.Grafic1.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7

        Me.Grafic1.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.8
        Me.Grafic1.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7

        Me.Grafic1.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        Me.Grafic1.TanPerUPerDefinirLaPosicioYDelTitol = 0.94

        Me.Grafic1.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.88
        Me.Grafic1.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.17

        Me.Grafic1.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        Me.Grafic1.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.85

        Me.Grafic1.TanPerUPerDefinirLalçadaDelTitol = 0.045
        Me.Grafic1.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.037
        Me.Grafic1.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.028

        Me.Grafic1.TitolDelGrafic = "TRAÇAT DEL TENDÓ"
        Me.Grafic1.TitolDeLeixX = "X [m]"
        Me.Grafic1.TitolDeLeixY = "Z [m]"

        ' The matrix is set before Show, and drawing is requested after it, with the window width
        ' less 10 and half the form height.
        Me.Grafic1.MatriuADibuixar = Me.MatriuDeZ
        Me.Grafic1.Show()
        Me.Grafic1.DibuixarMatriu(AmplariDeLaFinestra - 10, AlçaDelsGrafics)


        ' Example: for an 800 by 600 form, AlçaDelsGrafics is 300. Chart 1 is 790 by 290 at (5,
        ' 30), and chart 2 is 790 by 280 at Y = 30 + 290 - 14 = 306, so it overlaps chart 1 by 14
        ' pixels.
        TamanyDelForm2.Height = CInt(AlçaDelsGrafics - 20)
        TamanyDelForm2.Width = CInt(AmplariDeLaFinestra - 10)
        PosicioDelForm2.X = 5
        PosicioDelForm2.Y = PosicioDelForm1.Y + TamanyDelForm1.Height - 14

        Me.Grafic2.Size = TamanyDelForm2
        Me.Grafic2.Location = PosicioDelForm2
        Me.Grafic2.m_VolsMenuStrip = False


        Me.Grafic2.FormBorderStyle = FormBorderStyle.None
        Me.Grafic2.TopMost = True
        Me.Grafic2.StartPosition = FormStartPosition.Manual
        Me.Grafic2.WindowState = FormWindowState.Normal
        Me.Grafic2.BackColor = Color.Black
        Me.Grafic2.Text = "GRÀFICA DE PENDENTS"

        Dim LlapisDeLesLiniesDelsEixosPrincipals2 As New Pen(Color.White)
        LlapisDeLesLiniesDelsEixosPrincipals2.Width = 2
        Dim LlapisDeLesLiniesXzeroiYzero2 As New Pen(Color.Transparent)
        LlapisDeLesLiniesXzeroiYzero2.Width = 1
        Dim LlapisDeLesLiniesDeDivisionsXiY2 As New Pen(Color.LightGray)
        LlapisDeLesLiniesDeDivisionsXiY2.Width = 1
        Dim LlapisDeLaLiniaDelGrafic2 As New Pen(Color.FromArgb(255, 187, 191, 0))
        LlapisDeLaLiniaDelGrafic2.Width = 2

        Me.Grafic2.FontDelTitol = New Font(New FontFamily("arial"), 20)
        Me.Grafic2.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        Me.Grafic2.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        Me.Grafic2.PinzellDelTitol = Brushes.White
        Me.Grafic2.PinzellDeLesUnitats = Brushes.White
        Me.Grafic2.PinzellDelsNumerosDeLesUnitats = Brushes.White

        Me.Grafic2.LlapisDeLesLiniesDelsEixosPrincipals = LlapisDeLesLiniesDelsEixosPrincipals2
        Me.Grafic2.LlapisDeLesLiniesXzeroiYzero = LlapisDeLesLiniesXzeroiYzero2
        Me.Grafic2.LlapisDeLesLiniesDeDivisionsXiY = LlapisDeLesLiniesDeDivisionsXiY2
        Me.Grafic2.LlapisDeLaLiniaDelGrafic = LlapisDeLaLiniaDelGrafic2


        Me.Grafic2.Colordefons = Color.Black
        Me.Grafic2.MargeInferiorDelRecuadreDelGrafic = 0.15
        Me.Grafic2.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7

        Me.Grafic2.MargeEsquerraDelRecuadreDelGrafic = 0.15
        Me.Grafic2.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7

        Me.Grafic2.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.8
        Me.Grafic2.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7

        Me.Grafic2.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        Me.Grafic2.TanPerUPerDefinirLaPosicioYDelTitol = 0.94

        Me.Grafic2.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.88
        Me.Grafic2.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.17

        Me.Grafic2.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.07
        Me.Grafic2.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.85

        Me.Grafic2.TanPerUPerDefinirLalçadaDelTitol = 0.045
        Me.Grafic2.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.037
        Me.Grafic2.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.028

        Me.Grafic2.TitolDelGrafic = "PENDENT DEL TENDÓ"
        Me.Grafic2.TitolDeLeixX = "X [m]"
        Me.Grafic2.TitolDeLeixY = " "

        Me.Grafic2.MatriuADibuixar = Me.MatriuDePendents
        Me.Grafic2.Show()
        Me.Grafic2.DibuixarMatriu(AmplariDeLaFinestra - 10, AlçaDelsGrafics)

    End Sub

    ''' <summary>
    ''' e.X is in the clicked chart's client coordinates. Both charts are 790 wide in the example
    ''' above and both start at X = 5, so one X value points to the same place in each. The clicked
    ''' chart is refreshed through the same call as the other.
    ''' </summary>
    Private Sub Grafic1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grafic1.MouseClick
        Dim XPorBuscar As Double = e.X
        Me.Grafic1.SimulacioMouseClick(XPorBuscar)
        Me.Grafic2.SimulacioMouseClick(XPorBuscar)
    End Sub
    ''' <summary>
    ''' Mirror of the Grafic1 handler, so a click on either chart moves both markers.
    ''' </summary>
    Private Sub Grafic2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grafic2.MouseClick
        Dim XPorBuscar As Double = e.X
        Me.Grafic1.SimulacioMouseClick(XPorBuscar)
        Me.Grafic2.SimulacioMouseClick(XPorBuscar)
    End Sub


End Class
