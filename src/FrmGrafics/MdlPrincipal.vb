''' <summary>
''' Starts the program by configuring one shared ClasseGrafics form with pens, fonts, brushes, a
''' background color, fractional layout values and axis titles, then giving it a five-by-two matrix
''' to plot. Every property is assigned before Show and DibuixarMatriu are called, so the drawing
''' uses the final settings. Application.Run comes last because it runs the message loop on that
''' same form and blocks until the form closes.
''' </summary>
Module MdlPrincipal
    ''' <summary>
    ''' Module-level, so Main configures, draws and runs the same form instance.
    ''' </summary>
    Private ClasseGrafics As New ClasseGrafics
    Sub Main()
        Dim DesAboltX As New Double
        Dim DesAboltY As New Double
        Dim Angle As New Double
        Dim PtAbolsX(1, 1) As Double
        Dim PtAbolsY(1, 1) As Double
        Dim PtLimitsX(1, 1) As Double
        Dim PtLimitsY(1, 1) As Double
        Dim PtAnglesX(1, 1) As Double
        Dim PtAnglesY(1, 1) As Double
        Dim PtLimitAnglesX(1, 1) As Double
        Dim PtLimitAnglesY(1, 1) As Double
        Dim PtAboldamentsX(1, 1) As Double
        Dim PtAboldamentsY(1, 1) As Double
        Dim PtLimitAboldamentsX(1, 1) As Double
        Dim UnDomini(4, 1) As Double
        Dim LlapisDelsEixosX0iy0 As Pen
        Dim LlapisDesDelsEixosPrincipals As Pen
        Dim LlapisDelControlADesCoincidentsAZero As Pen
        Dim LlapisDeLaLiniaDeLimitDeDesAbolt As Pen
        Dim TamanyDeLesLinies As Double
        Dim InicialConeX As Double
        Dim InicialConeY As Double
        Dim InicialCilindreX1 As Double
        Dim InicialCilindreY1 As Double
        Dim InicialCilindreX2 As Double
        Dim InicialCilindreY2 As Double
        ' The main axes use width 2, the zero lines and division lines use width 1, and the
        ' plotted line uses width 2.
        LlapisDesDelsEixosPrincipals = New Pen(System.Drawing.Color.Black)
        LlapisDesDelsEixosPrincipals.Width = 2
        LlapisDelsEixosX0iy0 = New Pen(System.Drawing.Color.Black)
        LlapisDelsEixosX0iy0.Width = 1
        LlapisDelControlADesCoincidentsAZero = New Pen(System.Drawing.Color.Gray)
        LlapisDelControlADesCoincidentsAZero.Width = 1
        ' Fully opaque (alpha 255) custom color for the plotted line.
        LlapisDeLaLiniaDeLimitDeDesAbolt = New Pen(System.Drawing.Color.FromArgb(255, 187, 191, 0))
        LlapisDeLaLiniaDeLimitDeDesAbolt.Width = 2
        ' Sizes are in points: 20 for the title, 14 for the axis unit labels and 8 for the
        ' division numbers.
        ClasseGrafics.FontDelTitol = New System.Drawing.Font(New FontFamily("arial"), 20)
        ClasseGrafics.FontDeLesUnitats = New System.Drawing.Font(New FontFamily("arial"), 14)
        ClasseGrafics.FontDelsNumerosDeLesUnitats = New System.Drawing.Font(New FontFamily("arial"), 8)
        ClasseGrafics.PinzellDelTitol = Brushes.ForestGreen
        ClasseGrafics.PinzellDeLesUnitats = Brushes.Black
        ClasseGrafics.PinzellDelsNumerosDeLesUnitats = Brushes.Black
        ClasseGrafics.LlapisDeLesLiniesDelsEixosPrincipals = LlapisDesDelsEixosPrincipals
        ClasseGrafics.LlapisDeLesLiniesXzeroiYzero = LlapisDelsEixosX0iy0
        ClasseGrafics.LlapisDeLesLiniesDeDivisionsXiY = LlapisDelControlADesCoincidentsAZero
        ClasseGrafics.LlapisDeLaLiniaDelGrafic = LlapisDeLaLiniaDeLimitDeDesAbolt
        ClasseGrafics.Colordefons = System.Drawing.Color.Moccasin
        ' On each axis, margin plus extent stays below 1, e.g. 0.15 + 0.7 = 0.85.
        ClasseGrafics.MargeInferiorDelRecuadreDelGrafic = 0.15
        ClasseGrafics.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        ClasseGrafics.MargeEsquerraDelRecuadreDelGrafic = 0.15
        ClasseGrafics.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        ClasseGrafics.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.6
        ClasseGrafics.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        ' Label positions and heights are also fractions; the title sits at x 0.1, y 0.94.
        ClasseGrafics.TanPerUPerDefinirLaPosicioXDelTitol = 0.1
        ClasseGrafics.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        ClasseGrafics.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.85
        ClasseGrafics.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.12
        ClasseGrafics.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        ClasseGrafics.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.85
        ClasseGrafics.TanPerUPerDefinirLalçadaDelTitol = 0.03
        ClasseGrafics.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        ClasseGrafics.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.012
        ' Row i holds i+1 and i+2, so the rows are (1,2), (2,3), (3,4), (4,5), (5,6); the bounds
        ' (4,1) give five rows of two columns.
        UnDomini(0, 0) = 1
        UnDomini(0, 1) = 2
        UnDomini(1, 0) = 2
        UnDomini(1, 1) = 3
        UnDomini(2, 0) = 3
        UnDomini(2, 1) = 4
        UnDomini(3, 0) = 4
        UnDomini(3, 1) = 5
        UnDomini(4, 0) = 5
        UnDomini(4, 1) = 6
        ClasseGrafics.TitolDelGrafic = "MATRIU"
        ClasseGrafics.TitolDeLeixX = "X"
        ClasseGrafics.TitolDeLeixY = "Z"
        ClasseGrafics.MatriuADibuixar = UnDomini
        ClasseGrafics.Show()
        ' Runs only after the matrix and every style property are set, with 1000 and 500 passed as
        ' fixed arguments.
        ClasseGrafics.DibuixarMatriu(1000, 500)
        DesAboltX = 19.38
        DesAboltY = 28
        InicialCilindreY2 = 28
        Angle = 90
        ' Blocks until the form closes, after which Main returns and the program ends.
        System.Windows.Forms.Application.Run(ClasseGrafics)


    End Sub
End Module
