''' <summary>
''' Plots one or more data series from a table in which column 0 holds X and each further column
''' holds one Y series. It draws straight onto the form: a title, axis titles, two edges of a plot
''' box, zero lines, ticks with value labels, one polyline per series and a legend. Callers set the
''' fonts, brushes, pens, table, legend arrays and layout fractions through the properties, then
''' call DibuixarMatriu with a target size. DibuixarMatriu turns the data extremes and the fractions
''' into a data-space window kept in fields, and TransformarXenXprima and TransformarYenYprima map
''' values through that window to pixels. The last size drawn is kept so the Paint handler can
''' redraw, mouse clicks redraw at the form's full size, Interpolacio reads the same table, and the
''' two reverse transforms undo the pixel mapping.
''' </summary>
Public Class FormulariClasseGraficsMultiple

    Private m_FontTitol As Font
    Private m_FontUnitats As Font
    Private m_FontNumerosUnitats As Font
    Private m_PinzellTitol As Brush
    Private m_PinzellUnitats As Brush
    Private m_PinzellNumerosUnitats As Brush
    Private m_LlapisLiniesEixosPrincipals As Pen
    Private m_LlapisLiniesXZeroIYZero As Pen
    Private m_LlapisLiniesDivisionsXiY As Pen
    ''' <summary>
    ''' One pen per Y series: entry i draws the series held in table column i + 1, so it needs at
    ''' least as many entries as there are Y columns.
    ''' </summary>
    Private m_VectorDeLlapissosLiniaGrafic(1) As Pen
    ''' <summary>
    ''' Brush for each legend title, read with the same index as m_VectorDeTitolsLlegenda, so it
    ''' needs at least as many entries as that array.
    ''' </summary>
    Private m_VectorBrushLlegenda(1) As Brush
    Private m_VectorDeTitolsLlegenda(1) As String
    ''' <summary>
    ''' Data table: row r is one point of every series, with its X in column 0 and one Y per series
    ''' in columns 1 and up.
    ''' </summary>
    Private m_MatriuADibuixar(1, 1) As Double
    ''' <summary>
    ''' Layout fractions of the whole window: the box's bottom margin and height count from the
    ''' bottom, and its left margin and width count from the left; what is left above and to the
    ''' right becomes c and f.
    ''' </summary>
    Private m_MargeInferiorDelRecuadreDelGrafic As Double
    Private m_MargeVerticalQueOcupaElRecuadreDelGrafic As Double
    Private m_MargeEsquerraDelRecuadreDelGrafic As Double
    Private m_MargeHoritzontalQueOcupaElRecuadreDelGrafic As Double
    ''' <summary>
    ''' Fraction of the box's height and width that the data span fills; the rest is split evenly on
    ''' both sides of the data.
    ''' </summary>
    Private m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix As Double
    Private m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix As Double
    ''' <summary>
    ''' Anchors for the title and axis titles as fractions of the window, X from the left and Y from
    ''' the bottom; each anchor marks the text's top-left corner.
    ''' </summary>
    Private m_TanPerUPerDefinirLaPosicioXDelTitol As Double
    Private m_TanPerUPerDefinirLaPosicioYDelTitol As Double
    Private m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX As Double
    Private m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX As Double
    Private m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY As Double
    Private m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY As Double
    Private m_Titol As String
    Private m_TitolX As String
    Private m_TitolY As String
    ''' <summary>
    ''' Text heights as fractions of the target height, used directly as font em sizes.
    ''' </summary>
    Private m_TanPerUPerDefinirLalçadaDelTitol As Double
    Private m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY As Double
    Private m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY As Double
    Private m_ColorDeFons As Color
    ''' <summary>
    ''' Target size of the last draw; both stay 0 until the first draw, which keeps the Paint
    ''' handler idle.
    ''' </summary>
    Private Ample As Double
    Private Alçada As Double
    ''' <summary>
    ''' Data extremes, recomputed on each draw, over column 0 for X and over every Y column for Y.
    ''' </summary>
    Private XPuntMesPetit As Double
    Private YPuntMesPetit As Double
    Private XPuntMesGran As Double
    Private YPuntMesGran As Double
    Private AmplitudX As Double
    Private AmplitudY As Double
    ''' <summary>
    ''' Fractions of the window above the box (c) and to its right (f), left over after the bottom
    ''' or left margin and the box size.
    ''' </summary>
    Private c As Double
    Private f As Double
    ''' <summary>
    ''' Data span covered by the whole window; the window runs from XAbsolut and YAbsolut to
    ''' XAbsolutMaxima and YAbsolutMaxima.
    ''' </summary>
    Private BASETOTAL As Double
    Private ALÇADATOTAL As Double
    Private XAbsolut As Double
    Private YAbsolut As Double
    Private XAbsolutMaxima As Double
    Private YAbsolutMaxima As Double
    Public m_VolsMenuStrip As Boolean = True

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The font properties only supply a font family: DibuixarMatriu builds new fonts from it,
    ''' sized from the height fractions, so the stored fonts' own sizes have no effect.
    ''' </summary>
    Public Property FontDelTitol() As Font
        Get
            FontDelTitol = m_FontTitol
        End Get
        Set(ByVal FontTitol As Font)
            m_FontTitol = FontTitol
        End Set
    End Property
    Public Property FontDeLesUnitats() As Font
        Get
            FontDeLesUnitats = m_FontUnitats
        End Get
        Set(ByVal FontUnitats As Font)
            m_FontUnitats = FontUnitats
        End Set
    End Property
    Public Property FontDelsNumerosDeLesUnitats() As Font
        Get
            FontDelsNumerosDeLesUnitats = m_FontNumerosUnitats
        End Get
        Set(ByVal FontNumerosUnitats As Font)
            m_FontNumerosUnitats = FontNumerosUnitats
        End Set
    End Property

    Public Property PinzellDelTitol() As Brush
        Get
            PinzellDelTitol = m_PinzellTitol
        End Get
        Set(ByVal PinzellTitol As Brush)
            m_PinzellTitol = PinzellTitol
        End Set
    End Property
    Public Property PinzellDeLesUnitats() As Brush
        Get
            PinzellDeLesUnitats = m_PinzellUnitats
        End Get
        Set(ByVal PinzellUnitats As Brush)
            m_PinzellUnitats = PinzellUnitats
        End Set
    End Property
    Public Property PinzellDelsNumerosDeLesUnitats() As Brush
        Get
            PinzellDelsNumerosDeLesUnitats = m_PinzellNumerosUnitats
        End Get
        Set(ByVal PinzellNumerosUnitats As Brush)
            m_PinzellNumerosUnitats = PinzellNumerosUnitats
        End Set
    End Property
    ''' <summary>
    ''' Draws the bottom and left edges of the plot box.
    ''' </summary>
    Public Property LlapisDeLesLiniesDelsEixosPrincipals() As Pen
        Get
            LlapisDeLesLiniesDelsEixosPrincipals = m_LlapisLiniesEixosPrincipals
        End Get
        Set(ByVal LlapisLiniesEixosPrincipals As Pen)
            m_LlapisLiniesEixosPrincipals = LlapisLiniesEixosPrincipals
        End Set
    End Property
    ''' <summary>
    ''' Draws the lines at data X = 0 and Y = 0.
    ''' </summary>
    Public Property LlapisDeLesLiniesXzeroiYzero() As Pen
        Get
            LlapisDeLesLiniesXzeroiYzero = m_LlapisLiniesXZeroIYZero
        End Get
        Set(ByVal LlapisLiniesXZeroIYZero As Pen)
            m_LlapisLiniesXZeroIYZero = LlapisLiniesXZeroIYZero
        End Set
    End Property
    ''' <summary>
    ''' DibuixarMatriu rewrites this pen's colour to alpha 150 on every call, which also changes the
    ''' caller's Pen object.
    ''' </summary>
    Public Property LlapisDeLesLiniesDeDivisionsXiY() As Pen
        Get
            LlapisDeLesLiniesDeDivisionsXiY = m_LlapisLiniesDivisionsXiY
        End Get
        Set(ByVal LlapisLiniesDivisionsXiY As Pen)
            m_LlapisLiniesDivisionsXiY = LlapisLiniesDivisionsXiY
        End Set
    End Property


    ''' <summary>
    ''' Untyped, but the value must be a two-dimensional Double array, since the setter reads UBound
    ''' of dimension 2 and then assigns it to the array field. The field keeps the caller's array
    ''' reference, so later edits to that array show on the next draw.
    ''' </summary>
    Public Property MatriuADibuixar()
        Get
            MatriuADibuixar = m_MatriuADibuixar
        End Get
        Set(ByVal X As Object)
            Dim IntN, IntM As Double
            IntN = UBound(X, 1)
            IntM = UBound(X, 2)
            ReDim m_MatriuADibuixar(IntN, IntM)
            m_MatriuADibuixar = X
        End Set
    End Property
    ''' <summary>
    ''' Must be a one-dimensional Pen array with one entry per Y series.
    ''' </summary>
    Public Property VectorDeLlapissosLiniaGrafic()
        Get
            VectorDeLlapissosLiniaGrafic = m_VectorDeLlapissosLiniaGrafic
        End Get
        Set(ByVal X As Object)
            Dim IntN As Integer
            IntN = UBound(X, 1)
            ReDim m_VectorDeLlapissosLiniaGrafic(IntN)
            m_VectorDeLlapissosLiniaGrafic = X
        End Set
    End Property
    ''' <summary>
    ''' Legend titles; their count sets how many legend lines are drawn.
    ''' </summary>
    Public Property VectorDeTitolsLlegenda()
        Get
            VectorDeTitolsLlegenda = m_VectorDeTitolsLlegenda
        End Get
        Set(ByVal X As Object)
            m_VectorDeTitolsLlegenda = X
        End Set
    End Property
    Public Property VectorBrushLlegenda()
        Get
            VectorBrushLlegenda = m_VectorBrushLlegenda
        End Get
        Set(ByVal X As Object)
            m_VectorBrushLlegenda = X
        End Set
    End Property
    Public Property MargeInferiorDelRecuadreDelGrafic() As Double
        Get
            MargeInferiorDelRecuadreDelGrafic = m_MargeInferiorDelRecuadreDelGrafic
        End Get
        Set(ByVal MargeInferiorGrafic As Double)
            m_MargeInferiorDelRecuadreDelGrafic = MargeInferiorGrafic
        End Set
    End Property
    Public Property MargeVerticalQueOcupaElRecuadreDelGrafic() As Double
        Get
            MargeVerticalQueOcupaElRecuadreDelGrafic = m_MargeVerticalQueOcupaElRecuadreDelGrafic
        End Get
        Set(ByVal MargeVerticalQueOcupaGrafic As Double)
            m_MargeVerticalQueOcupaElRecuadreDelGrafic = MargeVerticalQueOcupaGrafic
        End Set
    End Property
    Public Property MargeEsquerraDelRecuadreDelGrafic() As Double
        Get
            MargeEsquerraDelRecuadreDelGrafic = m_MargeEsquerraDelRecuadreDelGrafic
        End Get
        Set(ByVal MargeEsquerraGrafic As Double)
            m_MargeEsquerraDelRecuadreDelGrafic = MargeEsquerraGrafic
        End Set
    End Property
    Public Property MargeHoritzontalQueOcupaElRecuadreDelGrafic() As Double
        Get
            MargeHoritzontalQueOcupaElRecuadreDelGrafic = m_MargeHoritzontalQueOcupaElRecuadreDelGrafic
        End Get
        Set(ByVal MargeHoritzontalQueOcupaGrafic As Double)
            m_MargeHoritzontalQueOcupaElRecuadreDelGrafic = MargeHoritzontalQueOcupaGrafic
        End Set
    End Property
    Public Property MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix() As Double
        Get
            MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix
        End Get
        Set(ByVal MargeVerticalQueOcupaGraficDinsElRecuadre As Double)
            m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = MargeVerticalQueOcupaGraficDinsElRecuadre
        End Set
    End Property
    Public Property MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix() As Double
        Get
            MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix
        End Get
        Set(ByVal MargeHoritzontalQueOcupaGraficDinsElRecuadre As Double)
            m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = MargeHoritzontalQueOcupaGraficDinsElRecuadre
        End Set
    End Property
    Public Property TanPerUPerDefinirLaPosicioXDelTitol() As Double
        Get
            TanPerUPerDefinirLaPosicioXDelTitol = m_TanPerUPerDefinirLaPosicioXDelTitol
        End Get
        Set(ByVal TanPerUX As Double)
            m_TanPerUPerDefinirLaPosicioXDelTitol = TanPerUX
        End Set
    End Property
    Public Property TanPerUPerDefinirLaPosicioYDelTitol() As Double
        Get
            TanPerUPerDefinirLaPosicioYDelTitol = m_TanPerUPerDefinirLaPosicioYDelTitol
        End Get
        Set(ByVal TanPerUY As Double)
            m_TanPerUPerDefinirLaPosicioYDelTitol = TanPerUY
        End Set
    End Property
    Public Property TanPerUPerDefinirLaPosicioXDeLesUnitatsX() As Double
        Get
            TanPerUPerDefinirLaPosicioXDeLesUnitatsX = m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX
        End Get
        Set(ByVal TanPerUX As Double)
            m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX = TanPerUX
        End Set
    End Property
    Public Property TanPerUPerDefinirLaPosicioYDeLesUnitatsX() As Double
        Get
            TanPerUPerDefinirLaPosicioYDeLesUnitatsX = m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX
        End Get
        Set(ByVal TanPerUY As Double)
            m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX = TanPerUY
        End Set
    End Property
    Public Property TanPerUPerDefinirLaPosicioXDeLesUnitatsY() As Double
        Get
            TanPerUPerDefinirLaPosicioXDeLesUnitatsY = m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY
        End Get
        Set(ByVal TanPerUX As Double)
            m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY = TanPerUX
        End Set
    End Property
    Public Property TanPerUPerDefinirLaPosicioYDeLesUnitatsY() As Double
        Get
            TanPerUPerDefinirLaPosicioYDeLesUnitatsY = m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY
        End Get
        Set(ByVal TanPerUY As Double)
            m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY = TanPerUY
        End Set
    End Property
    Public Property TitolDelGrafic() As String
        Get
            TitolDelGrafic = m_Titol
        End Get
        Set(ByVal Titol As String)
            m_Titol = Titol
        End Set
    End Property
    Public Property TitolDeLeixX() As String
        Get
            TitolDeLeixX = m_TitolX
        End Get
        Set(ByVal TitolX As String)
            m_TitolX = TitolX
        End Set
    End Property
    Public Property TitolDeLeixY() As String
        Get
            TitolDeLeixY = m_TitolY
        End Get
        Set(ByVal TitolY As String)
            m_TitolY = TitolY
        End Set
    End Property
    Public Property TanPerUPerDefinirLalçadaDelTitol() As Double
        Get
            TanPerUPerDefinirLalçadaDelTitol = m_TanPerUPerDefinirLalçadaDelTitol
        End Get
        Set(ByVal Tu As Double)
            m_TanPerUPerDefinirLalçadaDelTitol = Tu
        End Set
    End Property
    Public Property TanPerUPerDefinirLalçadaDeLesUnitatsXiY() As Double
        Get
            TanPerUPerDefinirLalçadaDeLesUnitatsXiY = m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY
        End Get
        Set(ByVal Tu As Double)
            m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY = Tu
        End Set
    End Property
    Public Property TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY() As Double
        Get
            TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY
        End Get
        Set(ByVal Tu As Double)
            m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = Tu
        End Set
    End Property
    Public Property Colordefons() As Color
        Get
            Colordefons = m_ColorDeFons
        End Get
        Set(ByVal ColorDeFons As Color)
            m_ColorDeFons = ColorDeFons
        End Set
    End Property

    ''' <summary>
    ''' Draws the whole chart for a target area of AmplePantalla by AlçadaPantalla pixels, in this
    ''' order: background, titles, box edges, zero lines, X and Y ticks with labels, series and
    ''' legend. Later steps paint over earlier ones. Every font, brush, pen, array and fraction
    ''' property is read here, so all of them must be set first.
    ''' </summary>
    Public Sub DibuixarMatriu(ByVal AmplePantalla As Double, ByVal AlçadaPantalla As Double)
        ' Drawing done through CreateGraphics is not kept by the form; the Paint handler runs
        ' this method again at the last size after a repaint.
        Dim g As Graphics = Me.CreateGraphics 'crea un objecte grafic on s'hi refereix directament G
        Dim formatdivisions As System.Drawing.StringFormat
        Dim formatnombres As StringFormat
        Dim ColorTransparencia As Color
        Dim XPantalla As Double
        Dim YPantalla As Double
        Dim PasEnPixelsY As Double
        Dim PasEnPixelsX As Double
        Dim Pas As Double
        Dim n As Integer
        Dim i As Integer
        Dim vector() As Drawing.PointF
        Dim Punts As Integer
        Dim BrushLlegenda As Brush
        Dim TitolLlegenda As String
        Dim XMax, YMax As Double
        Dim CoordenadaX, CoordenadaY, CoordenadaXPrima, CoordenadaYPrima As Double
        Dim XPreexistent, YPreexistent As Double
        Dim FontTitolLlegenda As Font
        Dim XPrima As Double
        Dim YPrima As Double
        Dim PasY As Double
        Dim PasX As Double
        Dim PasXR1 As Double
        Dim PasYR1 As Double
        Dim NombreDeDivisionsEnUnitatsYiX As Font
        Dim titolX As String
        Dim fontX As Font
        Dim NombreDeDivisionsEnUnitatsX As Font
        Dim titolY As String
        Dim FontY As Font
        Dim NombreDeDivisionsEnUnitatsY As Font
        Dim formatY As StringFormat
        Dim formatX As StringFormat
        Dim titol As String
        Dim PosicioTitolX As Double
        Dim PosicioTitolY As Double
        Dim NombreDeDivisions As Font
        Dim PosicioXdeLesUnitatsXPrima As Double
        Dim PosicioXdeLesUnitatsYPrima As Double
        Dim PosicioYdeLesUnitatsXPrima As Double
        Dim PosicioYdeLesUnitatsYPrima As Double
        Dim PosicioInferiorDeLeixXPrima As Single
        Dim PosicioSuperiorDeLeixXPrima As Single
        Dim PosicioEsquerraDeLeixYPrima As Single
        Dim PosicioDretaDeLeixYPrima As Single
        Dim ValorStringDivisionsXPositives As String
        Dim FontPerAFormatarStringsPositius As Font
        Dim ValorStringDivisionsXNegatives As String
        Dim FontPerAFormatarStringsNegatius As Font
        Dim ValorDivisionsEixY As String
        Dim FontPerAFormatarEixY As Font
        Dim v As Integer
        Dim ValorDivisionsEixYXNegatiu As String
        Dim a As Integer
        Dim b As Integer
        Dim d As Integer
        Dim m, o As Integer


        formatnombres = New StringFormat
        formatdivisions = New StringFormat

        ' Alpha 150 over the division pen's own colour makes the gridlines partly see-through;
        ' FromArgb replaces any earlier alpha, so repeated calls keep it at 150.
        ColorTransparencia = Color.FromArgb(150, m_LlapisLiniesDivisionsXiY.Color)

        ' Top margin c and right margin f; for example, a bottom margin of 0.1 with a box height
        ' of 0.8 leaves c = 0.1.
        c = 1.0 - m_MargeInferiorDelRecuadreDelGrafic - m_MargeVerticalQueOcupaElRecuadreDelGrafic
        f = 1.0 - m_MargeEsquerraDelRecuadreDelGrafic - m_MargeHoritzontalQueOcupaElRecuadreDelGrafic


        ' Y labels are right-aligned and vertically centred on their point, so they sit left of
        ' the box edge; X labels are centred horizontally and hang below their point.
        formatnombres.Alignment = StringAlignment.Far
        formatnombres.LineAlignment = StringAlignment.Center

        formatdivisions.Alignment = StringAlignment.Center
        formatdivisions.LineAlignment = StringAlignment.Near

        m_LlapisLiniesDivisionsXiY.Color = ColorTransparencia

        ' Clearing first wipes the previous chart, because everything is drawn straight onto the
        ' form.
        g.Clear(m_ColorDeFons)

        ' Stored so the Paint handler can repeat this draw at the same size.
        Ample = AmplePantalla
        Alçada = AlçadaPantalla

        ' Sentinels far beyond any plotted value, so the first compared entry replaces them.
        XPuntMesPetit = 10 ^ 100
        XPuntMesGran = -10 ^ 100

        YPuntMesPetit = 10 ^ 100
        YPuntMesGran = -10 ^ 100

        ' m is the last row index and o is the last column index, which is also the number of Y
        ' series.
        m = UBound(m_MatriuADibuixar, 1)
        o = UBound(m_MatriuADibuixar, 2)

        ' Scans every Y column for the Y extremes; the X extremes come from column 0 and are
        ' simply rechecked on each pass. With only an X column (o = 0) the loop never runs and the
        ' sentinels stay.
        For i = 1 To o
            For n = 0 To m
                If m_MatriuADibuixar(n, 0) > XPuntMesGran Then XPuntMesGran = m_MatriuADibuixar(n, 0)
                If m_MatriuADibuixar(n, 0) < XPuntMesPetit Then XPuntMesPetit = m_MatriuADibuixar(n, 0)
                If m_MatriuADibuixar(n, i) > YPuntMesGran Then YPuntMesGran = m_MatriuADibuixar(n, i)
                If m_MatriuADibuixar(n, i) < YPuntMesPetit Then YPuntMesPetit = m_MatriuADibuixar(n, i)
            Next n
        Next i

        AmplitudX = XPuntMesGran - XPuntMesPetit
        AmplitudY = YPuntMesGran - YPuntMesPetit
        'una serie constant (tambe si nomes hi ha diferencies d'arrodoniment) no te amplitud: l'eixamplem una unitat per banda
        If AmplitudY <= 0.000000001 * Math.Max(Math.Abs(YPuntMesGran), Math.Abs(YPuntMesPetit)) Then YPuntMesGran = YPuntMesGran + 1 : YPuntMesPetit = YPuntMesPetit - 1 : AmplitudY = 2

        ' Data span the box must cover so that the data fill the set fraction of it; for example,
        ' AmplitudX 8 with a fraction of 0.8 gives a box span of 10. These values are in data
        ' units.
        PasEnPixelsY = AmplitudY / m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix
        PasEnPixelsX = AmplitudX / m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix

        ' Data span across the whole window: the box span divided by the fraction of the window
        ' the box takes. Continuing the example, 10 / 0.8 = 12.5. A table whose X values are all
        ' equal gives 0 here, and the transforms then divide by zero.
        BASETOTAL = PasEnPixelsX / m_MargeHoritzontalQueOcupaElRecuadreDelGrafic
        ALÇADATOTAL = PasEnPixelsY / m_MargeVerticalQueOcupaElRecuadreDelGrafic

        ' Left edge of the window in data units: step back the left margin, then half of the
        ' unused box space, so the data sit centred in the box. With XPuntMesPetit 0, AmplitudX 8,
        ' box span 10, BASETOTAL 12.5 and left margin 0.1, the result is 0 − 1.25 − (10 − 8)/2 =
        ' −2.25, giving a box from −1 to 9 around data 0..8.
        XAbsolut = XPuntMesPetit - m_MargeEsquerraDelRecuadreDelGrafic * BASETOTAL _
                  - (BASETOTAL * m_MargeHoritzontalQueOcupaElRecuadreDelGrafic - AmplitudX) / 2
        ' The same for Y, counted from the bottom, so YAbsolut is the value at the window's lower
        ' edge.
        YAbsolut = YPuntMesPetit - m_MargeInferiorDelRecuadreDelGrafic * ALÇADATOTAL _
                  - (ALÇADATOTAL * m_MargeVerticalQueOcupaElRecuadreDelGrafic - AmplitudY) / 2

        ' Far edges of the window; the transforms map XAbsolut..XAbsolutMaxima onto 0..Ample and
        ' YAbsolut..YAbsolutMaxima onto Alçada..0.
        XAbsolutMaxima = XAbsolut + BASETOTAL
        YAbsolutMaxima = YAbsolut + ALÇADATOTAL


        '############################# DIBUIXAR TITOL ################################

        PosicioTitolX = TransformarXenXprima(XAbsolut + BASETOTAL * m_TanPerUPerDefinirLaPosicioXDelTitol, XAbsolutMaxima, XAbsolut, Ample)
        ' A window fraction p maps to p*Ample across and to (1 − p)*Alçada down, because screen Y
        ' grows downward; this is why the Y fractions count from the bottom.
        PosicioTitolY = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_TanPerUPerDefinirLaPosicioYDelTitol, YAbsolutMaxima, YAbsolut, Alçada)
        ' Em size in points as a fraction of the target height; for example, 0.05 with Alçada 400
        ' gives 20.
        NombreDeDivisions = New Font(m_FontTitol.FontFamily() _
               , m_TanPerUPerDefinirLalçadaDelTitol * Alçada)
        g.DrawString(m_Titol, NombreDeDivisions, m_PinzellTitol, PosicioTitolX, PosicioTitolY)


        '############################# DIBUIXAR TITOL LEIX X
        PosicioXdeLesUnitatsXPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX, XAbsolutMaxima, XAbsolut, Ample)
        PosicioYdeLesUnitatsYPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX, YAbsolutMaxima, YAbsolut, Alçada)
        NombreDeDivisionsEnUnitatsX = New Font(m_FontUnitats.FontFamily, m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY * Alçada)
        g.DrawString(m_TitolX, NombreDeDivisionsEnUnitatsX, m_PinzellUnitats, PosicioXdeLesUnitatsXPrima, PosicioYdeLesUnitatsYPrima)

        '############################# DIBUIXAR TITOL LEIX Y
        PosicioXdeLesUnitatsYPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY, XAbsolutMaxima, XAbsolut, Ample)
        PosicioYdeLesUnitatsXPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY, YAbsolutMaxima, YAbsolut, Alçada)
        NombreDeDivisionsEnUnitatsY = New Font(m_FontUnitats.FontFamily, m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY * Alçada)
        g.DrawString(m_TitolY, NombreDeDivisionsEnUnitatsY, m_PinzellUnitats, PosicioXdeLesUnitatsYPrima, PosicioYdeLesUnitatsXPrima)

        '############################ DIBUIXAR EIXOS ################################
        PosicioInferiorDeLeixXPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)

        ' Bottom edge of the box, running from the left margin to the left margin plus the box
        ' width, which is the window width minus f.
        PosicioEsquerraDeLeixYPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
        PosicioDretaDeLeixYPrima = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)
        g.DrawLine(m_LlapisLiniesEixosPrincipals, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioDretaDeLeixYPrima, PosicioInferiorDeLeixXPrima)

        ' Left edge of the box, running from its bottom up to 1 − c of the window height.
        PosicioEsquerraDeLeixYPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
        PosicioInferiorDeLeixXPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
        PosicioSuperiorDeLeixXPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
        g.DrawLine(m_LlapisLiniesEixosPrincipals, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioEsquerraDeLeixYPrima, PosicioSuperiorDeLeixXPrima)


        '######################### DIBUIXAR LINIES DE DIVISIO EIX Y ###############################

        Pas = DeterminaPas(10, (YPuntMesGran - YPuntMesPetit), 0)

        ' Each pass draws the same horizontal line at data Y = 0 across the box with the zero pen.
        ' The loop starts at 0 and runs only while v*Pas stays within one step of the Y extremes,
        ' so nothing is drawn when 0 lies more than a step outside the data.
        v = 0
        PasYR1 = v * Pas

        Do While PasYR1 <= YPuntMesGran + Pas And PasYR1 >= YPuntMesPetit - Pas

            PosicioEsquerraDeLeixYPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
            PosicioDretaDeLeixYPrima = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)
            PosicioInferiorDeLeixXPrima = TransformarYenYprima(0, YAbsolutMaxima, YAbsolut, Alçada)

            If PasYR1 + Pas >= YPuntMesPetit Then g.DrawLine(m_LlapisLiniesXZeroIYZero, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioDretaDeLeixYPrima, PosicioInferiorDeLeixXPrima)
            v = v + 1
            PasYR1 = v * Pas

        Loop


        '######################### DIBUIXAR LINIES DE DIVISIO EIX X ###############################
        Pas = DeterminaPas(10, XPuntMesGran - XPuntMesPetit, 0)

        ' The same for a vertical line at data X = 0 that spans the box height.
        b = 0
        PasXR1 = b * Pas

        Do While PasXR1 <= XPuntMesGran + Pas And PasXR1 >= XPuntMesPetit - Pas

            PosicioInferiorDeLeixXPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
            PosicioSuperiorDeLeixXPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
            PosicioEsquerraDeLeixYPrima = TransformarXenXprima(0, XAbsolutMaxima, XAbsolut, Ample)


            If PasXR1 + Pas >= XPuntMesPetit Then g.DrawLine(m_LlapisLiniesXZeroIYZero, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioEsquerraDeLeixYPrima, PosicioSuperiorDeLeixXPrima)

            b = b + 1
            PasXR1 = b * Pas

        Loop


        '################### DIBUIXAR LINIES I VALORS DE DIVISIONS EIX X POSITIUS #####################

        Pas = DeterminaPas(10, XPuntMesGran - XPuntMesPetit, 0)
        ' Ticks are whole multiples of Pas counted up from 0, so the labels stay round whatever
        ' the data minimum is. For example, with X from 3 to 11 and Pas 0.8, the values 0 to 1.6
        ' fail the test below, 2.4 through 11.2 are drawn, and 12 > 11.8 ends the loop.
        a = 0
        PasX = a * Pas
        Do While PasX <= XPuntMesGran + Pas


            PosicioInferiorDeLeixXPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
            PosicioSuperiorDeLeixXPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
            ' Tick position comes from the tick value itself; the label's y is rounded to a whole
            ' pixel through CInt.
            PosicioEsquerraDeLeixYPrima = TransformarXenXprima(PasX, XAbsolutMaxima, XAbsolut, Ample)


            ' Skips ticks more than one step below the data minimum; together with the loop bound,
            ' this keeps ticks within one step beyond either end of the data.
            If PasX + Pas >= XPuntMesPetit Then

                ValorStringDivisionsXPositives = (Format(CStr(PasX), ""))
                FontPerAFormatarStringsPositius = New Font(m_FontNumerosUnitats.FontFamily _
                , m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada)
                g.DrawString(ValorStringDivisionsXPositives, FontPerAFormatarStringsPositius, m_PinzellNumerosUnitats, PosicioEsquerraDeLeixYPrima, CInt(PosicioInferiorDeLeixXPrima), formatdivisions)

                g.DrawLine(m_LlapisLiniesDivisionsXiY, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioEsquerraDeLeixYPrima, PosicioSuperiorDeLeixXPrima)
            End If
            a = a + 1
            PasX = a * Pas
        Loop


        '################### DIBUIXAR LINIES I VALORS DE DIVISIONS EIX X NEGATIUS ####################

        a = 1
        ' Negative ticks start one step below 0, so 0 is not drawn twice; when all data are
        ' positive the loop condition fails at once, as in the 3..11 example.
        PasX = (0 - a) * Pas
        Do While PasX >= XPuntMesPetit - Pas


            PosicioInferiorDeLeixXPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
            PosicioSuperiorDeLeixXPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
            PosicioEsquerraDeLeixYPrima = TransformarXenXprima(PasX, XAbsolutMaxima, XAbsolut, Ample)

            ' Mirror of the positive test: skips ticks more than a step above the maximum, which
            ' matters when all data are negative.
            If PasX - Pas <= XPuntMesGran Then

                ValorStringDivisionsXNegatives = (Format(CStr(PasX), ""))
                FontPerAFormatarStringsNegatius = New Font(m_FontNumerosUnitats.FontFamily _
                , m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada)
                g.DrawString(ValorStringDivisionsXNegatives, FontPerAFormatarStringsNegatius, m_PinzellNumerosUnitats, PosicioEsquerraDeLeixYPrima, CInt(PosicioInferiorDeLeixXPrima), formatdivisions)

                g.DrawLine(m_LlapisLiniesDivisionsXiY, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioEsquerraDeLeixYPrima, PosicioSuperiorDeLeixXPrima)
            End If
            a = a + 1
            PasX = (0 - a) * Pas
        Loop

        '################### DIBUIXAR LINIES I VALORS DE DIVISIONS EIX Y POSITIUS ####################

        Pas = DeterminaPas(10, (YPuntMesGran - YPuntMesPetit), 0)

        ' Y ticks follow the same scheme on the Y span, but their gridlines run across the box and
        ' their labels are right-aligned against the box's left edge.
        d = 0
        PasY = d * Pas
        Do While PasY <= YPuntMesGran + Pas


            PosicioEsquerraDeLeixYPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
            PosicioDretaDeLeixYPrima = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)
            PosicioInferiorDeLeixXPrima = TransformarYenYprima(PasY, YAbsolutMaxima, YAbsolut, Alçada)


            If PasY + Pas >= YPuntMesPetit Then

                ' Y labels ask for the Scientific named style, while X labels use no style.
                ValorDivisionsEixY = (Format(CStr(PasY), "Scientific"))
                FontPerAFormatarEixY = New Font(m_FontNumerosUnitats.FontFamily _
                , m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada)
                g.DrawString(ValorDivisionsEixY, FontPerAFormatarEixY, m_PinzellNumerosUnitats, PosicioEsquerraDeLeixYPrima, CInt(PosicioInferiorDeLeixXPrima), formatnombres)

                g.DrawLine(m_LlapisLiniesDivisionsXiY, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioDretaDeLeixYPrima, PosicioInferiorDeLeixXPrima)
            End If
            d = d + 1
            PasY = d * Pas
        Loop

        '################### DIBUIXAR LINIES I VALORS DE DIVISIONS EIX Y NEGATIUS ####################

        d = 1
        ' Negative Y ticks run downward from −Pas, and each is kept only while it lies within a
        ' step of the maximum.
        PasY = (0 - d) * Pas
        Do While PasY >= YPuntMesPetit - Pas

            PosicioEsquerraDeLeixYPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
            PosicioDretaDeLeixYPrima = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)
            PosicioInferiorDeLeixXPrima = TransformarYenYprima(PasY, YAbsolutMaxima, YAbsolut, Alçada)

            If PasY - Pas <= YPuntMesGran Then

                ValorDivisionsEixYXNegatiu = (Format(CStr(PasY), "Scientific"))
                FontPerAFormatarEixY = New Font(m_FontNumerosUnitats.FontFamily _
                , m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada)
                g.DrawString(ValorDivisionsEixYXNegatiu, FontPerAFormatarEixY, m_PinzellNumerosUnitats, PosicioEsquerraDeLeixYPrima, CInt(PosicioInferiorDeLeixXPrima), formatnombres)

                g.DrawLine(m_LlapisLiniesDivisionsXiY, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima, PosicioDretaDeLeixYPrima, PosicioInferiorDeLeixXPrima)
            End If
            d = d + 1
            PasY = (0 - d) * Pas
        Loop

        m = UBound(m_MatriuADibuixar, 1)
        o = UBound(m_MatriuADibuixar, 2)


        '##################################### DIBUIXAR LA MATRIU ##################################

        For i = 0 To o - 1

            ' One point per row: series i reads Y from column i + 1 and is drawn with pen i, and
            ' its points are joined in row order, not sorted by X.
            ReDim vector(m)

            For n = 0 To m
                XPreexistent = m_MatriuADibuixar(n, 0)
                YPreexistent = m_MatriuADibuixar(n, (i + 1))
                ' Each point goes through the same window mapping as the axes and ticks, so the
                ' series line up with the gridlines.
                XPrima = TransformarXenXprima(XPreexistent, XAbsolutMaxima, XAbsolut, Ample)
                YPrima = TransformarYenYprima(YPreexistent, YAbsolutMaxima, YAbsolut, Alçada)
                If CoordenadaX = 0 And CoordenadaY = 0 Then

                    CoordenadaX = XPrima
                    CoordenadaY = YPrima
                End If
                vector(n).X = XPrima
                vector(n).Y = YPrima
                CoordenadaX = XPrima
                CoordenadaY = YPrima

            Next

            g.DrawLines(m_VectorDeLlapissosLiniaGrafic(i), vector)

        Next i

        ' Legend text is 2% of the target height, in the title font's family.
        FontTitolLlegenda = New Font(m_FontTitol.FontFamily, 0.02 * Alçada)

        ' The number of legend lines comes from the titles array; the brush array is indexed the
        ' same way.
        o = UBound(m_VectorDeTitolsLlegenda, 1)


        '####################################### LLEGENDA ##########################################
        For i = 0 To o
            BrushLlegenda = m_VectorBrushLlegenda(i)
            TitolLlegenda = m_VectorDeTitolsLlegenda(i)

            ' Legend lines start 25 pixels right of the box's right edge at the box's top, spaced
            ' 30 pixels apart whatever the font size.
            PosicioEsquerraDeLeixYPrima = (TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)) + 25
            PosicioInferiorDeLeixXPrima = (TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)) + (30 * i)

            g.DrawString(TitolLlegenda, FontTitolLlegenda, BrushLlegenda, PosicioEsquerraDeLeixYPrima, PosicioInferiorDeLeixXPrima)

        Next i


    End Sub

    ''' <summary>
    ''' Linear map with Xmin at pixel 0 and Xmax at Base, computing Base*(X − Xmin)/(Xmax − Xmin).
    ''' For example, the window −2.25..10.25 over 500 pixels gives 40 pixels per unit, so X = 0
    ''' lands at 90.
    ''' </summary>
    Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double

        Dim Xprima As Double
        Dim Pendent As Double
        Dim AlfaX As Double

        Pendent = Base / (Xmax - Xmin)
        AlfaX = (-(Base / (Xmax - Xmin)) * Xmin)
        Xprima = Pendent * X + AlfaX

        Return Xprima

    End Function

    ''' <summary>
    ''' Algebraically this is Alçada*(Ymax − Y)/(Ymax − Ymin): Ymax lands on row 0 and Ymin on row
    ''' Alçada, so larger values sit higher. Because it divides by Ymax, Ymax must be non-zero. For
    ''' example, the window −1..9 over 400 pixels puts Y = 4 at 400*5/10 = 200.
    ''' </summary>
    Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double

        Dim PendentY As Double
        Dim YPrima As Double
        Dim AlfaY As Double

        PendentY = (-(Alçada) / ((1 - Ymin / Ymax) * Ymax))
        AlfaY = Alçada / (1 - Ymin / Ymax)
        YPrima = PendentY * Y + AlfaY

        Return YPrima

    End Function

    ''' <summary>
    ''' Takes the larger of |NumeroMaxim| and |NumeroMinim|, finds the smallest Factor*10^Potencia
    ''' (Factor 1..9, Potencia −20..20) that is at least that value, and divides it by
    ''' NumeroDivisions. With 10 divisions, 8 gives 0.8 and 23 gives 30/10 = 3. A value of 0 gives
    ''' 10^−20/NumeroDivisions, and a value above 9*10^20 matches nothing, so the result is 0.
    ''' </summary>
    Function DeterminaPas(ByVal NumeroDivisions As Integer, ByVal NumeroMaxim As Double, ByVal NumeroMinim As Double) As Double

        Dim DivisorMaximEnUnitat As Double
        Dim NumeroPerTestejar As Double
        Dim Potencia As Integer
        Dim Factor As Integer
        Dim ConstantPerDeterminarPas As Double


        If Math.Abs(NumeroMaxim) > Math.Abs(NumeroMinim) Then
            NumeroPerTestejar = Math.Abs(NumeroMaxim)
        Else
            NumeroPerTestejar = Math.Abs(NumeroMinim)
        End If

        Factor = 1
        ConstantPerDeterminarPas = 0
        Potencia = -20


        ' Candidates rise steadily (1 to 9 times 10^−20, then 1 to 9 times 10^−19, and so on), so
        ' the first match is the smallest.
        Do Until Potencia > 20
            Factor = 1

            Do Until Factor > 9
                DivisorMaximEnUnitat = (10 ^ Potencia) * Factor
                ConstantPerDeterminarPas = DivisorMaximEnUnitat / NumeroPerTestejar


                ' A ratio of at least 1 means the candidate covers the tested value.
                If ConstantPerDeterminarPas >= 1 Then
                    DeterminaPas = DivisorMaximEnUnitat / NumeroDivisions
                    Exit Function

                End If

                Factor = Factor + 1
            Loop

            Potencia = Potencia + 1
        Loop


    End Function


    ''' <summary>
    ''' Inverse of TransformarXenXprima: pixel 0 gives Xabsoluta and pixel Ample gives XabsolutaMax.
    ''' For example, the window −2.25..10.25 over 500 pixels maps pixel 90 back to 0.
    ''' </summary>
    Function TransformarXPrimaEnX(ByVal XPrima As Double, ByVal XabsolutaMax As Double, ByVal Xabsoluta As Double, ByVal Ample As Double) As Double


        Dim Pendent, AlfaX As Double

        Pendent = (XabsolutaMax - Xabsoluta) / Ample
        AlfaX = Xabsoluta
        TransformarXPrimaEnX = Pendent * XPrima + AlfaX


    End Function
    ''' <summary>
    ''' Pixel row 0 gives YMax, and each pixel down subtracts AmplitudY/Alçada; this undoes
    ''' TransformarYenYprima when it is passed the window's top value and the window's full span.
    ''' </summary>
    Function TransformarYprimaEnY(ByVal YPrima As Double, ByVal YMax As Double, ByVal AmplitudY As Double, ByVal Alçada As Double) As Double


        Dim Pendent, AlfaY As Double

        Pendent = -(AmplitudY / Alçada)
        AlfaY = YMax
        TransformarYprimaEnY = Pendent * YPrima + AlfaY


    End Function
    ''' <summary>
    ''' Linear interpolation of the first Y series (column 1) at CoordX; the rows must be sorted by
    ''' ascending X, because the range checks use the first and last rows.
    ''' </summary>
    Function Interpolacio(ByVal CoordX As Double) As Double

        Dim MatriuLocalADibuixar(1, 1) As Double
        Dim PuntX0, PuntY0 As Double
        Dim PuntX1, PuntY1 As Double
        Dim m As Long
        Dim l As Long
        Dim DiferenciaEnLesX As Double
        Dim CoordenadaMenor As Long
        Dim ValorInterpolat As Double
        MatriuLocalADibuixar = m_MatriuADibuixar


        m = UBound(m_MatriuADibuixar, 1)


        DiferenciaEnLesX = 10 ^ 100
        ' Outside the X range of the first and last rows, the result is False, returned as 0.
        If CoordX > m_MatriuADibuixar(m, 0) Then
            Interpolacio = False
            Exit Function
        End If
        If CoordX < m_MatriuADibuixar(0, 0) Then
            Interpolacio = False
            Exit Function
        End If

        ' An exact X match returns that row's Y. Otherwise, because DiferenciaEnLesX keeps its
        ' starting value, every row with X below CoordX passes the test, and CoordenadaMenor ends
        ' as the last such row, which on sorted data is the lower end of the bracketing pair.
        For l = 0 To m
            If CoordX = m_MatriuADibuixar(l, 0) Then
                Interpolacio = m_MatriuADibuixar(l, 1)
                Exit Function
            End If
            If CoordX > m_MatriuADibuixar(l, 0) Then

                If (CoordX - m_MatriuADibuixar(l, 0)) < DiferenciaEnLesX Then
                    CoordenadaMenor = l
                End If
            End If


        Next l
        ' Straight line through rows k and k + 1; for example, with rows (0,0), (2,10), (4,30) and
        ' CoordX 3, k is 1 and the result is 10 + (20/2)*1 = 20.
        PuntX0 = m_MatriuADibuixar(CoordenadaMenor, 0)
        PuntX1 = m_MatriuADibuixar(CoordenadaMenor + 1, 0)
        PuntY0 = m_MatriuADibuixar(CoordenadaMenor, 1)
        PuntY1 = m_MatriuADibuixar(CoordenadaMenor + 1, 1)
        ValorInterpolat = PuntY0 + ((PuntY1 - PuntY0) / (PuntX1 - PuntX0)) * (CoordX - PuntX0)

        Interpolacio = ValorInterpolat

    End Function


    ''' <summary>
    ''' Left and right buttons both redraw; the middle button does nothing. Width and Height are the
    ''' form's outer size, borders and caption included.
    ''' </summary>
    'quan el formulari es torna a pintar (Mono esborra el que s'ha dibuixat), tornem a dibuixar el grafic
    Private Sub FormulariClasseGraficsMultiple_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Ample and Alçada stay 0 until the first DibuixarMatriu call, so nothing is painted
        ' before the caller has drawn once.
        If Ample > 0 And Alçada > 0 Then DibuixarMatriu(Ample, Alçada)
    End Sub

    ''' <summary>
    ''' DibuixarMatriu stores the size it is given, so after a click later repaints use the form's
    ''' outer size instead of the caller's size.
    ''' </summary>
    Private Sub ClasseGrafics_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        If e.Button = MouseButtons.Right Then
            DibuixarMatriu(Me.Width, Me.Height)
        ElseIf e.Button = MouseButtons.Middle Then
            Exit Sub

        ElseIf e.Button = MouseButtons.Left Then
            DibuixarMatriu(Me.Width, Me.Height)
        End If
    End Sub

End Class
