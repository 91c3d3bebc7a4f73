Imports System.Math
Imports ClasseTendo.ClasseTendo


''' <summary>
''' A form that draws a two-column table of doubles as a line chart straight onto its surface, with
''' gridlines, titles and a click readout of interpolated values. Margins, positions and text
''' heights are fractions of the window, from 0 to 1.
''' </summary>
Public Class ClasseGrafics
    'en aquest objecte creem l'objecte tendo que ens proporcionara la informacio necesaria per dibuixar i afegir-li les propietats.
    Dim Tendo As New ClasseTendo.CTendo
    'a continuació definim les propietats que es vol que tingui cada una dels grafics. Cada una d'elles té una variable associada
    'a sota
    'aquestes propietats seran accessibles per qualsevol programador que vulgui personalitzar el seu grafic.

    'la primera la variable del FONT DEL TITOL
    Private m_FontTitol As Font

    'la variable del FONT DE LES UNITATS
    Private m_FontUnitats As Font


    'la variable del FONT DEL NUMEROS DE LES UNITATS
    Private m_FontNumerosUnitats As Font

    'Variable dels PINZELLS
    'Pinzell del titol
    Private m_PinzellTitol As Brush

    'Pinzell pel text de les unitats
    Private m_PinzellUnitats As Brush

    'Pinzell pel text de les divisions
    Private m_PinzellNumerosUnitats As Brush

    'Variable pel LLAPIS pel color de les linees principals dels eixos
    Private m_LlapisLiniesEixosPrincipals As Pen

    'Variable pel LLAPIS pel color de les linees auxiliars X=0 i Y=0
    Private m_LlapisLiniesXZeroIYZero As Pen

    'tercer llapis per les linees que marquen els punts divisors tan de les X com de les Y 
    Private m_LlapisLiniesDivisionsXiY As Pen

    'quart llapis que defineix el color de la linea corbada que dibuixem
    Private m_LlapisLiniaGrafic As Pen

    'aqui definim la variable que ja es comenca a dimensionar per aixi no tenir que donem un fals valor per omplir la matriu   
    'en aquesta variable haurem de definir la matriu que volem dibuixar dins del nostre grafic
    Private m_MatriuADibuixar(1, 1) As Double

    'apartir d'aqui tota una sèrie de variables de tipus tan per u que ens determinen la posicio dels elements en el grafic
    'MARGE INFERIOR 
    Private m_MargeInferiorDelRecuadreDelGrafic As Double

    'MARGE VERTICAL QUE ES LLIURE PER PODER-HI DIBUIXAR A DINS
    Private m_MargeVerticalQueOcupaElRecuadreDelGrafic As Double

    'MARGE ESQUERRA DEL RECTAGNE
    Private m_MargeEsquerraDelRecuadreDelGrafic As Double

    'MARGE HORITZONTAL QUE ÉS LLIURE PER PODER-HI DIBUIXAR A DINS
    Private m_MargeHoritzontalQueOcupaElRecuadreDelGrafic As Double

    'MARGE VERTICAL QUE OCUPA EL GRAFIC DIBUIXAT DINS DEL RECUADRE DE DIBUIX
    Private m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix As Double

    'MARGE HORITZONTAL QUE AGAFA EL GRAFIC DINS DEL REQUADRE
    Private m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix As Double

    'tan per U PER DEFINIR LA POSICIO EN X DEL TITOL
    Private m_TanPerUPerDefinirLaPosicioXDelTitol As Double

    'TAN PER U PER DEFINIR LA POSICIO EN Y DEL TITOL 
    Private m_TanPerUPerDefinirLaPosicioYDelTitol As Double

    'TAN PER U PER DEFINIR LA POSICIO EN X DE LES UNITATS DE LES X
    Private m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX As Double

    'Tan per U PER DEFINIR LA POSICIO EN Y DE LES UNITATS DE LES X
    Private m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX As Double

    'Tan per U PER DEFINIR LA POSICIO EN X DE LES UNITATS DE LES Y
    Private m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY As Double

    'Tan per U PER DEFINIR LA POSICIO EN Y DE LES UNITATS DE LES Y
    Private m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY As Double

    'TITOL DEL GRAFIC VARIBLES TIPUS STRING
    Private m_Titol As String
    'TITOL DE L'EIX X
    Private m_TitolX As String
    'TITOL DE L'EIX Y
    Private m_TitolY As String

    'apartir d'aqui definim tota una serie de variables per a determinar les mides  del grafic


    'aquesta variable serveix pe definir la gruixada de la lletra del titol del grafic
    Private m_TanPerUPerDefinirLalçadaDelTitol As Double
    'aquesta pe definirla gruixada de la lletra de les unitats
    Private m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY As Double
    'aquesta pels numeros de les divisions
    Private m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY As Double

    'aquesta serveix per donar color de fons al gràfic
    Private m_ColorDeFons As Color
    'varables que serviran pel dibuix de la matriu 
    Private Ample As Double
    Private Alçada As Double
    Private XPuntMesPetit As Double
    Private YPuntMesPetit As Double
    Private XPuntMesGran As Double
    Private YPuntMesGran As Double
    Private AmplitudX As Double
    Private AmplitudY As Double

    Dim c As Double
    Dim f As Double
    Dim BASETOTAL As Double
    Dim ALÇADATOTAL As Double
    ''' <summary>
    ''' XAbsolut to YAbsolutMaxima are the data coordinates at the window edges after the last draw.
    ''' The click readout and SimulacioMouseClick convert pixels with them.
    ''' </summary>
    Dim XAbsolut As Double
    Dim YAbsolut As Double
    Dim XAbsolutMaxima As Double
    Dim YAbsolutMaxima As Double

    ''' <summary>
    ''' Read only in ClasseGrafics_Load, so it must be set before the form is first shown.
    ''' </summary>
    Public m_VolsMenuStrip As Boolean = True 'instruccio per dir si volem que surti el menustrip

    'apartir d'aqui definim tota una serie de propietats accessibles per definir com volem que sigui el nostre grafic

    'LLETRA PEL TITOL PROPIETAT QUE EL PROGRAMADOR POT DEFINIR
    Property FontDelTitol() As Font
        Get
            Return m_FontTitol
        End Get
        Set(ByVal Value As Font)
            m_FontTitol = Value
        End Set
    End Property

    'LLETRA PER A LES UNITATS 
    Property FontDeLesUnitats() As Font
        Get
            Return m_FontUnitats
        End Get
        Set(ByVal Value As Font)
            m_FontUnitats = Value
        End Set
    End Property
    'LLETRA PER ALS NUMEROS DE LES UNITATS 
    Property FontDelsNumerosDeLesUnitats() As Font
        Get
            Return m_FontNumerosUnitats
        End Get
        Set(ByVal Value As Font)
            m_FontNumerosUnitats = Value
        End Set
    End Property
    'PINZELL PER PINTAR EL TITOL
    Property PinzellDelTitol() As Brush
        Get
            Return m_PinzellTitol
        End Get
        Set(ByVal Value As Brush)
            m_PinzellTitol = Value
        End Set
    End Property
    'PINZELL PER PINTAR LES UNITATS
    Property PinzellDeLesUnitats() As Brush
        Get
            Return m_PinzellUnitats
        End Get
        Set(ByVal Value As Brush)
            m_PinzellUnitats = Value
        End Set
    End Property
    'PINZELL PER PINTAR ELS NUMEROS DE LES UNITATS
    Property PinzellDelsNumerosDeLesUnitats() As Brush
        Get
            Return m_PinzellNumerosUnitats
        End Get
        Set(ByVal Value As Brush)
            m_PinzellNumerosUnitats = Value
        End Set
    End Property
    'BOLIGRAF PER PINTAR LES LINES DELS EIXOS PRINCIPALS X = YMAX Y=XMAX
    Property LlapisDeLesLiniesDelsEixosPrincipals() As Pen
        Get
            Return m_LlapisLiniesEixosPrincipals
        End Get
        Set(ByVal Value As Pen)
            m_LlapisLiniesEixosPrincipals = Value
        End Set
    End Property
    'BOLIGRAF PER FER LES LINIES X=0 I Y=0
    Property LlapisDeLesLiniesXzeroiYzero() As Pen
        Get
            Return m_LlapisLiniesXZeroIYZero
        End Get
        Set(ByVal Value As Pen)
            m_LlapisLiniesXZeroIYZero = Value
        End Set
    End Property
    'llapis de les linees divisors de X i de Y
    Property LlapisDeLesLiniesDeDivisionsXiY() As Pen
        Get
            Return m_LlapisLiniesDivisionsXiY
        End Get
        Set(ByVal Value As Pen)
            m_LlapisLiniesDivisionsXiY = Value
        End Set
    End Property
    'boligraf per dibuixar les linees del GRAFIC 
    Property LlapisDeLaLiniaDelGrafic() As Pen
        Get
            Return m_LlapisLiniaGrafic
        End Get
        Set(ByVal Value As Pen)
            m_LlapisLiniaGrafic = Value
        End Set
    End Property
    'apartir d'aqui les propietats del grafic de tipus Double

    'MATRIU 
    Property MatriuADibuixar()
        Get
            Return m_MatriuADibuixar
        End Get
        Set(ByVal Value)

            ' Value is untyped and must be a two-dimensional Double array, with X in column 0 and
            ' Y in column 1. The ReDim is replaced by the assignment on the next line, so the
            ' stored array is the one passed in.
            Dim MOSTRES As Double = UBound(Value)
            ReDim m_MatriuADibuixar(MOSTRES, MOSTRES)
            m_MatriuADibuixar = Value
        End Set
    End Property
    'marge inferior del grafic
    Property MargeInferiorDelRecuadreDelGrafic() As Double
        Get
            Return m_MargeInferiorDelRecuadreDelGrafic
        End Get
        Set(ByVal Value As Double)
            m_MargeInferiorDelRecuadreDelGrafic = Value
        End Set
    End Property
    'marge vertical
    Property MargeVerticalQueOcupaElRecuadreDelGrafic() As Double
        Get
            Return m_MargeVerticalQueOcupaElRecuadreDelGrafic
        End Get
        Set(ByVal Value As Double)
            m_MargeVerticalQueOcupaElRecuadreDelGrafic = Value
        End Set
    End Property
    'marge esquerra del rectangle
    Property MargeEsquerraDelRecuadreDelGrafic() As Double
        Get
            Return m_MargeEsquerraDelRecuadreDelGrafic
        End Get
        Set(ByVal Value As Double)
            m_MargeEsquerraDelRecuadreDelGrafic = Value
        End Set
    End Property
    'marge horitzontal
    Property MargeHoritzontalQueOcupaElRecuadreDelGrafic() As Double
        Get
            Return m_MargeHoritzontalQueOcupaElRecuadreDelGrafic
        End Get
        Set(ByVal Value As Double)
            m_MargeHoritzontalQueOcupaElRecuadreDelGrafic = Value
        End Set
    End Property
    'marge vertical del grafic
    Property MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix() As Double
        Get
            Return m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix
        End Get
        Set(ByVal Value As Double)
            m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = Value
        End Set
    End Property
    'marge horitzontal de la xarxa del grafic 
    Property MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix() As Double
        Get
            Return m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix
        End Get
        Set(ByVal Value As Double)
            m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = Value
        End Set
    End Property
    '   apartir d'aqui tan per U perquè es puguin posicionar els elements Text dins dels requadres de dibuix(EIX X, EIX Y , Titols i valos de les unitats)
    'tan per U perquè es pugui definir la posicio X del titol
    Property TanPerUPerDefinirLaPosicioXDelTitol() As Double
        Get
            Return m_TanPerUPerDefinirLaPosicioXDelTitol
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLaPosicioXDelTitol = Value
        End Set
    End Property
    'tan per U perquè es pugui definir la posicio Y del titol
    Property TanPerUPerDefinirLaPosicioYDelTitol() As Double
        Get
            Return m_TanPerUPerDefinirLaPosicioYDelTitol
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLaPosicioYDelTitol = Value
        End Set
    End Property
    'tan per U perquè es pugui definir la posicio X de les unitats X
    Property TanPerUPerDefinirLaPosicioXDeLesUnitatsX() As Double
        Get
            Return m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX = Value
        End Set
    End Property
    'tan per U perquè es pugui definir la posicio Y de les unitats X
    Property TanPerUPerDefinirLaPosicioYDeLesUnitatsX() As Double
        Get
            Return m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX = Value
        End Set
    End Property

    'tan per U perquè es pugui definir la posicio X de les unitats Y
    Property TanPerUPerDefinirLaPosicioXDeLesUnitatsY() As Double
        Get
            Return m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY = Value
        End Set
    End Property
    'tan per U perquè es pugui definir la posicio Y de les unitats Y
    Property TanPerUPerDefinirLaPosicioYDeLesUnitatsY() As Double
        Get
            Return m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY = Value
        End Set
    End Property

    'apartir d'aqui les propietats de tipus STRING per definir el titol i les unitats

    'definim la Propietat pel TITOL 
    Property TitolDelGrafic() As String
        Get
            Return m_Titol
        End Get
        Set(ByVal Value As String)
            m_Titol = Value
        End Set
    End Property

    'definim la PROPIETAT del TITOL de l'eix x
    Property TitolDeLeixX() As String
        Get
            Return m_TitolX
        End Get
        Set(ByVal Value As String)
            m_TitolX = Value
        End Set
    End Property
    'definim la PROPIETAT del TITOL de l'eix Y
    Property TitolDeLeixY() As String
        Get
            Return m_TitolY
        End Get
        Set(ByVal Value As String)
            m_TitolY = Value
        End Set
    End Property

    'apartir d'aqui de nou les propietats de tipus double 

    'apartir d'aqui propietats per a definir l'aparença del text
    ' LA LLETRA DEL TITOL
    Property TanPerUPerDefinirLalçadaDelTitol() As Double
        Get
            Return m_TanPerUPerDefinirLalçadaDelTitol
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLalçadaDelTitol = Value
        End Set
    End Property
    'Lletra de les lletres de les unitats
    Property TanPerUPerDefinirLalçadaDeLesUnitatsXiY() As Double
        Get
            Return m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY = Value
        End Set
    End Property
    'Lletra dels valors del les divisions
    Property TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY() As Double
        Get
            Return m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY
        End Get
        Set(ByVal Value As Double)
            m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = Value
        End Set
    End Property

    'PER DONAR COLOR DE FONS AL GRAFIC
    Property Colordefons() As Color
        Get
            Return m_ColorDeFons
        End Get
        Set(ByVal Value As Color)
            m_ColorDeFons = Value

        End Set
    End Property



    'A SOTA AQUI ELS PROCEDIMENTS PER MOSTRAR EL GRAFIC--------------------------------------------------------------------------------

    Sub DibuixarMatriu(ByVal AmplePantalla As Double, ByVal AlçadaPantalla As Double)

        'creem el objecte
        Dim Grafic As System.Drawing.Graphics
        ' Draws the whole chart for a window of AmplePantalla by AlçadaPantalla pixels. Every
        ' font, pen, brush, title and fraction property must be set first. Drawing goes through
        ' CreateGraphics; the Paint handler draws it again at the last size after a repaint.
        Grafic = Me.CreateGraphics()

        'creem el alineador
        Dim format1 As New StringFormat
        Dim format2 As New StringFormat

        'canviem els colors
        Dim cbe As Color = Color.FromArgb(150, m_LlapisLiniesDivisionsXiY.Color)

        'calculem q definira la base i la altura segons els marges que ens demanen
        c = 1 - m_MargeInferiorDelRecuadreDelGrafic - m_MargeVerticalQueOcupaElRecuadreDelGrafic
        f = 1 - m_MargeEsquerraDelRecuadreDelGrafic - m_MargeHoritzontalQueOcupaElRecuadreDelGrafic

        ' format1 right-aligns and centres vertically, so Y labels end at the left edge of the
        ' box, centred on their line. format2 centres horizontally and hangs from the top, so X
        ' labels sit centred under their line, just below the bottom of the box.
        format1.Alignment = StringAlignment.Far
        format1.LineAlignment = StringAlignment.Center
        format2.Alignment = StringAlignment.Center
        format2.LineAlignment = StringAlignment.Near
        'definim els nous color
        m_LlapisLiniesDivisionsXiY.Color = cbe
        'definim el color de fons
        Grafic.Clear(m_ColorDeFons)

        'Abans que res, ens cal trobar la xmax i Xmin de la matriu a dibuixar
        Ample = AmplePantalla
        'conte el ample del requadre
        Alçada = AlçadaPantalla
        'conte l'alçada del requadre
        XPuntMesPetit = 10.0 ^ 100
        'variable auxiliar per trobar la X del punt més petit i despres tenir un limit
        XPuntMesGran = -(10.0 ^ 100)
        'trobar la ymin i la ymax absolutes
        YPuntMesPetit = 10.0 ^ 100
        YPuntMesGran = -(10.0 ^ 100)

        'bucle que ens defineix les novés Ymax YMin XMAX i XMax de la matriu
        Dim I As Integer

        ' Column 0 holds X and column 1 holds Y. UBound gives the index of the last row.
        For I = 0 To UBound(m_MatriuADibuixar)
            If m_MatriuADibuixar(I, 0) > XPuntMesGran Then XPuntMesGran = m_MatriuADibuixar(I, 0)
            If m_MatriuADibuixar(I, 0) < XPuntMesPetit Then XPuntMesPetit = m_MatriuADibuixar(I, 0)
            If m_MatriuADibuixar(I, 1) > YPuntMesGran Then YPuntMesGran = m_MatriuADibuixar(I, 1)
            If m_MatriuADibuixar(I, 1) < YPuntMesPetit Then YPuntMesPetit = m_MatriuADibuixar(I, 1)
        Next

        'Amplitud total
        AmplitudX = XPuntMesGran - XPuntMesPetit
        AmplitudY = YPuntMesGran - YPuntMesPetit
        'una serie constant (tambe si nomes hi ha diferencies d'arrodoniment) no te amplitud: l'eixamplem una unitat per banda
        If AmplitudY <= 0.000000001 * Math.Max(Math.Abs(YPuntMesGran), Math.Abs(YPuntMesPetit)) Then YPuntMesGran = YPuntMesGran + 1 : YPuntMesPetit = YPuntMesPetit - 1 : AmplitudY = 2

        'obtenim tan per U del punt reservat avall i a sota
        Dim AmplitudTotalEnTanPerUEnY = AmplitudY / m_MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix
        Dim AmplitudTotalEnTanPerUEnX = AmplitudX / m_MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix

        'aqui cal que determinem la amplitud total
        BASETOTAL = AmplitudTotalEnTanPerUEnX / m_MargeHoritzontalQueOcupaElRecuadreDelGrafic
        ' BASETOTAL and ALÇADATOTAL scale the data span up to the whole window. The span fills the
        ' inner fraction of the box, and the box fills its own fraction of the window. Example: X
        ' span 10, inner fraction 0.8 and box fraction 0.8 give 10 / 0.8 / 0.8 = 15.625 data units
        ' across the full width.
        ALÇADATOTAL = AmplitudTotalEnTanPerUEnY / m_MargeVerticalQueOcupaElRecuadreDelGrafic

        'determinem les coordenades absolutes
        XAbsolut = XPuntMesPetit - (m_MargeEsquerraDelRecuadreDelGrafic * BASETOTAL) - ((((BASETOTAL) * m_MargeHoritzontalQueOcupaElRecuadreDelGrafic) - AmplitudX) / 2)
        ' Same construction for Y, measured up from the bottom of the window, so YAbsolut is the
        ' data Y at the bottom edge.
        YAbsolut = YPuntMesPetit - (m_MargeInferiorDelRecuadreDelGrafic * ALÇADATOTAL) - ((((ALÇADATOTAL) * m_MargeVerticalQueOcupaElRecuadreDelGrafic) - AmplitudY) / 2)

        'aqui definim les dos coordenades maximes
        XAbsolutMaxima = XAbsolut + BASETOTAL
        YAbsolutMaxima = YAbsolut + ALÇADATOTAL

        'definim el punt que nosaltres volem on comença el titol depenent del per-u que ja tenim definit como a propietat.
        Dim XPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_TanPerUPerDefinirLaPosicioXDelTitol, XAbsolutMaxima, XAbsolut, Ample)
        Dim YPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_TanPerUPerDefinirLaPosicioYDelTitol, YAbsolutMaxima, YAbsolut, Alçada)

        'creem un objecte de font 
        Dim FontTitol As New System.Drawing.Font(m_FontTitol.FontFamily, (m_TanPerUPerDefinirLalçadaDelTitol * Alçada))
        'dibuixem el titol 
        Grafic.DrawString(m_Titol, FontTitol, m_PinzellTitol, XPrima, YPrima)


        'pintem el titol de l'eix x--------------------------------------------------------------------------------------
        'definim el punt on comença el titol segons la propietat TanPerUPerDefinirLaPosicioXDeLesUnitatsX
        XPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_TanPerUPerDefinirLaPosicioXDeLesUnitatsX, XAbsolutMaxima, XAbsolut, Ample)
        YPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_TanPerUPerDefinirLaPosicioYDeLesUnitatsX, YAbsolutMaxima, YAbsolut, Alçada)

        'creem un objecte de font 
        Dim FontUnitatsX As New System.Drawing.Font(m_FontUnitats.FontFamily, (m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY * Alçada))
        'dibuixem el titol de les unitats
        Grafic.DrawString(m_TitolX, FontUnitatsX, m_PinzellUnitats, XPrima, YPrima)

        '------------------------------------------------------------------------------------------------------------

        'pintem el titol de l'eix Y------------------------------------------------------------------------------------
        'definim el punt on comença el titol segons la propietat TanPerUPerDefinirLaPosicioXDeLesUnitatsY
        XPrima = TransformarXenXprima(XAbsolut + BASETOTAL * m_TanPerUPerDefinirLaPosicioXDeLesUnitatsY, XAbsolutMaxima, XAbsolut, Ample)
        YPrima = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_TanPerUPerDefinirLaPosicioYDeLesUnitatsY, YAbsolutMaxima, YAbsolut, Alçada)
        'creem un objecte de font 
        Dim Fontunitatsy As New System.Drawing.Font(m_FontUnitats.FontFamily, (m_TanPerUPerDefinirLalçadaDeLesUnitatsXiY * Alçada))
        'dibuixem el titol de les unitats
        Grafic.DrawString(m_TitolY, Fontunitatsy, m_PinzellUnitats, XPrima, YPrima)
        '------------------------------------------------------------------------------------------------------------

        'definim les coordenades prima 
        Dim YprimaInferior = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
        'definim la x prima de l'inici de la linea i la del final
        Dim XprimaInici = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
        ' BASETOTAL - BASETOTAL * f equals the left margin plus the box width, which is the right
        ' edge of the box.
        Dim XprimaFinal = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)

        'dibuixar les linees corresponents als eixos principals,------------------------------------------------------------------------------------------
        '1) dibuix de la linee horitzontal de l'eix x

        Grafic.DrawLine(m_LlapisLiniesEixosPrincipals, CSng(XprimaInici), CSng(YprimaInferior), CSng(XprimaFinal), CSng(YprimaInferior))

        'definim les coordenades prima 
        Dim YprimaSuperior = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
        'definim la x prima de l'inici de la linea i la del final
        Dim XprimaEixY = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
        ' Likewise, ALÇADATOTAL - ALÇADATOTAL * c reaches the top edge of the box, so the Y axis
        ' spans the full box height.
        Dim YprimaFinalEnEixY = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
        '2) dibuix de la linea vertical de l'eix y
        Grafic.DrawLine(m_LlapisLiniesEixosPrincipals, CSng(XprimaEixY), CSng(YprimaSuperior), CSng(XprimaEixY), CSng(YprimaFinalEnEixY))

        '---------------------------------------------------------------------------------
        'AQUI VA ASIGNAT UN VALOR SEGON EL CRITERI D'ESCALA SEGONS LA AMPLITUD
        '-----------------------------------------------------------------------------------
        'DEFINIM EL CRITERI D'ESCALA EN Y
        Dim SalädoY As Double
        SalädoY = DeterminaPas(10, (YPuntMesGran - YPuntMesPetit), 0)

        'AQUI FA LA LINEA HORITZONTAL Y=0 SEGONS EL PAS EN Y
        Dim NumLiniaY As Integer = 0
        Dim PosicioLiniaY As Double = NumLiniaY * SalädoY
        ' Every pass draws the same line at Y = 0. The loop only runs when zero lies within one
        ' step of the Y range.
        Do While PosicioLiniaY <= YPuntMesGran + SalädoY And PosicioLiniaY >= YPuntMesPetit - SalädoY
            'definim la x prima de l'inici de la linea i la del final
            XprimaInici = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
            XprimaFinal = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)
            'definim la y prima de la linia
            YprimaInferior = TransformarYenYprima(0, YAbsolutMaxima, YAbsolut, Alçada)
            If PosicioLiniaY + SalädoY >= YPuntMesPetit Then Grafic.DrawLine(m_LlapisLiniesXZeroIYZero, CSng(XprimaInici), CSng(YprimaInferior), CSng(XprimaFinal), CSng(YprimaInferior))
            NumLiniaY = NumLiniaY + 1
            PosicioLiniaY = NumLiniaY * SalädoY
        Loop

        'AQUI FA LA LINEA VERTICAL X=0
        Dim SalädoX = DeterminaPas(10, (XPuntMesGran - XPuntMesPetit), 0)
        Dim NumLiniaX As Integer = 0
        Dim PosicioLiniaX As Double = NumLiniaX * SalädoX
        ' Every pass draws the same line at X = 0.
        Do While PosicioLiniaX <= XPuntMesGran + SalädoX And PosicioLiniaX >= XPuntMesPetit - SalädoX
            'definim les coordenades de les dos LINIES prima 
            YprimaSuperior = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
            YprimaFinalEnEixY = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
            'definim la x prima de la linia
            XprimaEixY = TransformarXenXprima(0, XAbsolutMaxima, XAbsolut, Ample)
            If PosicioLiniaX + SalädoX >= XPuntMesPetit Then Grafic.DrawLine(m_LlapisLiniesXZeroIYZero, CSng(XprimaEixY), CSng(YprimaSuperior), CSng(XprimaEixY), CSng(YprimaFinalEnEixY))
            NumLiniaX = NumLiniaX + 1
            PosicioLiniaX = NumLiniaX * SalädoX
        Loop

        '---------------------------------------------------------------------------------
        'PER A ESCRIURE LES LINEES HI LA DIVISIO HI LES UNITATS
        '-----------------------------------------------------------------------------------

        'DEFINIM EL CRITERI D'ESCALA EN X
        Dim PasDivisioX = DeterminaPas(10, (XPuntMesGran - XPuntMesPetit), 0)

        '-----------------------------------------------------------------------
        'AQUI FA LES UNITATS de les X
        Dim NumDivisioX As Integer = 0
        ' Vertical gridlines sit on whole multiples of the step counted from zero, going up here
        ' and down in the next loop, so they line up with zero rather than with the data minimum.
        ' Example: X from 5 to 37 gives a step of 4. This loop visits 0 to 40 and draws 4 to 40,
        ' since 0 + 4 is below 5.
        Dim PosicioEnX As Double = NumDivisioX * PasDivisioX
        Do While PosicioEnX <= XPuntMesGran + PasDivisioX
            'definim les coordenades de les dos LINIES prima 
            YprimaSuperior = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
            YprimaFinalEnEixY = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
            'definim la x prima de la linia
            XprimaEixY = TransformarXenXprima(PosicioEnX, XAbsolutMaxima, XAbsolut, Ample)
            ' Lines more than one step below the data are skipped, so the grid reaches at most one
            ' step past the data on each side.
            If PosicioEnX + PasDivisioX >= XPuntMesPetit Then
                'AMB AQUESTES DUES LINES FA LES LINEES VERTICALS PEL POSITIU
                Dim Cadena As String = Format("" & PosicioEnX, "")
                Dim FontDivisions As New System.Drawing.Font(m_FontNumerosUnitats.FontFamily, (m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada))
                Grafic.DrawString(Cadena, FontDivisions, m_PinzellNumerosUnitats, XprimaEixY, CInt(YprimaSuperior), format2)

                'AQUI LES LINES
                Grafic.DrawLine(m_LlapisLiniesDivisionsXiY, CSng(XprimaEixY), CSng(YprimaSuperior), CSng(XprimaEixY), CSng(YprimaFinalEnEixY))

            End If
            NumDivisioX = NumDivisioX + 1
            PosicioEnX = NumDivisioX * PasDivisioX
        Loop


        '-------------------------------------------------------------------------------------------------------------'--------------

        'AMB AQUEST BUCLE FA LES LINES VERTICALS PEL NEGATIU
        NumDivisioX = 1
        PosicioEnX = -NumDivisioX * PasDivisioX
        Do While PosicioEnX >= XPuntMesPetit - PasDivisioX

            'definim les coordenades de les dos LINIES prima 
            YprimaSuperior = TransformarYenYprima(YAbsolut + ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic, YAbsolutMaxima, YAbsolut, Alçada)
            YprimaFinalEnEixY = TransformarYenYprima(YAbsolut + (ALÇADATOTAL - ALÇADATOTAL * c), YAbsolutMaxima, YAbsolut, Alçada)
            'definim la x prima de la linia
            XprimaEixY = TransformarXenXprima(PosicioEnX, XAbsolutMaxima, XAbsolut, Ample)

            If PosicioEnX - PasDivisioX <= XPuntMesGran Then
                Dim Cadena As String = Format("" & PosicioEnX, "")
                Dim FontDivisions As New System.Drawing.Font(m_FontNumerosUnitats.FontFamily, (m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada))
                Grafic.DrawString(Cadena, FontDivisions, m_PinzellNumerosUnitats, XprimaEixY, CInt(YprimaSuperior), format2)
                'AQUI LES LINES
                Grafic.DrawLine(m_LlapisLiniesDivisionsXiY, CSng(XprimaEixY), CSng(YprimaSuperior), CSng(XprimaEixY), CSng(YprimaFinalEnEixY))

            End If
            NumDivisioX = NumDivisioX + 1
            PosicioEnX = -NumDivisioX * PasDivisioX
        Loop

        '-------------------------------------------------------------------------------------------------------------'--------------
        'AQUI FA LES LINES HORITZONTALS PEL POSITIU
        'DEFINIM EL CRITERI D'ESCALA EN Y
        Dim PasDivisioY = DeterminaPas(10, (YPuntMesGran - YPuntMesPetit), 0)
        '-----------------------------------------------------------------------
        'AQUI FA linees horitzontals  de les Y
        Dim NumDivisioY As Integer = 0
        ' Same scheme for the horizontal lines. PasDivisioY equals SalädoY, since both come from
        ' the Y span.
        Dim PosicioEnY As Double = NumDivisioY * PasDivisioY
        Do While PosicioEnY <= YPuntMesGran + PasDivisioY
            'definim les coordenades de les dos LINIES prima 
            XprimaInici = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
            XprimaFinal = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)
            YprimaSuperior = TransformarYenYprima(PosicioEnY, YAbsolutMaxima, YAbsolut, Alçada)

            If PosicioEnY + PasDivisioY >= YPuntMesPetit Then
                'AMB AQUESTES DUES LINES FA LES LINEES HORITZONTALS PEL POSITIU

                Dim Cadena As String = Format("" & PosicioEnY, "Scientific")
                Dim FontDivisions As New System.Drawing.Font(m_FontNumerosUnitats.FontFamily, (m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada))
                Grafic.DrawString(Cadena, FontDivisions, m_PinzellNumerosUnitats, XprimaInici, CInt(YprimaSuperior), format1)

                'AQUI LES LINES
                Grafic.DrawLine(m_LlapisLiniesDivisionsXiY, CSng(XprimaInici), CSng(YprimaSuperior), CSng(XprimaFinal), CSng(YprimaSuperior))

            End If
            NumDivisioY = NumDivisioY + 1
            PosicioEnY = NumDivisioY * PasDivisioY
        Loop

        '------------------------------------------------------------------------------------------

        'aqui fa les linees horitzontals pel negatiu 
        NumDivisioY = 1
        PosicioEnY = -NumDivisioY * PasDivisioY
        Do While PosicioEnY >= YPuntMesPetit - PasDivisioY
            'definim les coordenades de les dos LINIES prima 
            XprimaInici = TransformarXenXprima(XAbsolut + BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic, XAbsolutMaxima, XAbsolut, Ample)
            XprimaFinal = TransformarXenXprima(XAbsolut + (BASETOTAL - BASETOTAL * f), XAbsolutMaxima, XAbsolut, Ample)
            YprimaSuperior = TransformarYenYprima(PosicioEnY, YAbsolutMaxima, YAbsolut, Alçada)
            If PosicioEnY - PasDivisioY <= YPuntMesGran Then
                'AMB AQUESTES DUES LINES FA LES LINEES HORITZONTALS PEL NEGATIU
                Dim Cadena As String = Format("" & PosicioEnY, "Scientific")
                Dim FontDivisions As New System.Drawing.Font(m_FontNumerosUnitats.FontFamily, (m_TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY * Alçada))
                Grafic.DrawString(Cadena, FontDivisions, m_PinzellNumerosUnitats, XprimaInici, CInt(YprimaSuperior), format1)

                Grafic.DrawLine(m_LlapisLiniesDivisionsXiY, CSng(XprimaInici), CSng(YprimaSuperior), CSng(XprimaFinal), CSng(YprimaSuperior))
            End If
            NumDivisioY = NumDivisioY + 1
            PosicioEnY = -NumDivisioY * PasDivisioY
        Loop

        '----------------------------------------------------------------------------------------------------------------
        'A SOTA ES RECORREN ELS PUNTS I QUEDA DIBUIXAT EL GRAFIC

        Dim YprimaEixSuperior As Double
        Dim YprimaEixInferior As Double

        'definim la longitud de la matriu
        Dim LONGITUD As Integer = UBound(m_MatriuADibuixar)
        'declararem un array de punts de tipus point
        'de la mateixa llargada que la matriu
        Dim points(LONGITUD) As PointF
        'entrem el punt X, Y  amb un altre bucle que ens va cridant aquest element al llarg de la matriu
        For I = 0 To LONGITUD
            Dim CoordX As Double = m_MatriuADibuixar(I, 0)
            Dim CoordY As Double = m_MatriuADibuixar(I, 1)
            'definim el punt prima 
            Dim XprimaPunt = TransformarXenXprima(CoordX, XAbsolutMaxima, XAbsolut, Ample)
            Dim YprimaPunt = TransformarYenYprima(CoordY, YAbsolutMaxima, YAbsolut, Alçada)
            'cas de que no sabem quin es el primer element, farem un check up
            If YprimaEixInferior = 0 And YprimaEixSuperior = 0 Then
                'primer entrem les dades de la X prima
                YprimaEixInferior = XprimaPunt
                'entrem les dades de la Y prima
                YprimaEixSuperior = YprimaPunt
            End If
            'cada element de la taula que li posem les coordenades que pertoquen
            points(I).X = XprimaPunt
            points(I).Y = YprimaPunt
            YprimaEixInferior = XprimaPunt
            YprimaEixSuperior = YprimaPunt


        Next

        ' DrawLines joins the rows in array order, so rows must be sorted by X for a left-to-right
        ' curve. At least two rows are needed.
        Grafic.DrawLines(m_LlapisLiniaGrafic, points)
        'i ja esta dibuixada la funció

    End Sub

    'PROCES PER TRANSFORMAR UNA COORDENADA X DINS DE LA MATRIU EN FUNCIO DE LA PROPIETAT QUE INDICA A QUINS PUNTS 
    'ABSOLUTS EN X EL PUNT COMENCA i el punt acaba
    Public Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        'aixo fa la transformacio de la x real i personalitzada a una x de pantalla
        Dim Pendent As Double
        ' Maps Xmin to pixel 0 and Xmax to pixel Base. Example: Xmin -2.8125, Xmax 12.8125, Base
        ' 1000 give slope 64 and origin 180, so X = 0 lands at pixel 180. Xmax equal to Xmin
        ' divides by zero.
        Pendent = Base / (Xmax - Xmin)
        Dim Origen As Double
        Origen = -(Base / (Xmax - Xmin)) * Xmin
        'El propòsit d'aquest mètode es transformar una coordenadaX tipus real, en una coordenada X amb en tamany del modul i adequar-lo a la pantalla, aquesta equació es la interpolacio de dos punts P1 y P2
        'Punt X      Punt Y  
        ' Xmin         0
        ' Xmax        Base
        ' La interpolació es, Y=Pendent*X +N 
        Return (Pendent * X) + Origen
    End Function

    'Transforma una coordenada Y tipus real, a una coordenada desplaçada per a la pantalla, l'equació es la de la recta y=pendent*x + n on pendent i n es detereminn per la interpolacio de les coordenades dos punts P1 i P2
    'P1         P2
    'YMax        0
    'YMin      Alçada
    Public Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double

        Dim Pendent As Double
        ' Algebraically this is the line through (Ymax, 0) and (Ymin, Alçada), so larger Y values
        ' are drawn higher on screen. The expression divides by Ymax, so Ymax must not be zero.
        ' Example: Ymax 10, Ymin -10, Alçada 400 give slope -20 and origin 200, so Y = 0 lands at
        ' pixel 200.
        Pendent = -Alçada / ((1 - (Ymin / Ymax)) * Ymax)
        Dim Origen As Double
        Origen = Alçada / (1 - Ymin / Ymax)
        Return Pendent * Y + Origen
    End Function

    ''' <summary>
    ''' Returns a grid step: the smallest value K * 10 ^ I (K 1 to 9, I -20 to 20) that is at least
    ''' the larger of Abs(NumeroMaxim) and Abs(NumeroMinim), divided by NumeroDivisions. Example: 37
    ''' with 10 divisions rejects 10, 20 and 30, accepts 40, and returns a step of 4.
    ''' </summary>
    Public Function DeterminaPas(ByVal NumeroDivisions As Integer, ByVal NumeroMaxim As Double, ByVal NumeroMinim As Double) As Double
        'Determina el pas d'avanç en la quadricula
        Dim ValorEntenimentYYmax As Double
        'és el quocient entre el pas provat i el valor maxim

        Dim MaxValor As Double
        ' The callers in this class pass the data span as NumeroMaxim and 0 as NumeroMinim, so the
        ' step depends only on the span, not on where the data sits.
        If Abs(NumeroMaxim) > Abs(NumeroMinim) Then MaxValor = Abs(NumeroMaxim) Else MaxValor = Abs(NumeroMinim)

        ValorEntenimentYYmax = 0

        'Anirem provant passos de 10 ^ I * K fins que el quocient sigui com a minim 1
        For I As Integer = -20 To 20

            For K As Integer = 1 To 9
                Dim PasRealAmplitudMaxima As Double
                PasRealAmplitudMaxima = 10.0 ^ I * K
                ValorEntenimentYYmax = PasRealAmplitudMaxima / MaxValor

                ' A MaxValor of zero makes the quotient infinite, so the first candidate, 1E-20,
                ' is taken. A MaxValor above 9E20 matches no candidate, and the function returns
                ' 0.
                If ValorEntenimentYYmax >= 1 Then
                    DeterminaPas = PasRealAmplitudMaxima / NumeroDivisions
                    Exit Function
                End If

            Next
        Next


    End Function

    ''' <summary>
    ''' Inverse of TransformarXenXprima. Callers pass the scale left in the fields by the last
    ''' DibuixarMatriu; before any draw those fields are zero and the result is not a number.
    ''' </summary>
    Public Function TransformarXPrimaEnX(XPrima As Double, XabsolutaMax As Double, Xabsoluta As Double, Ample As Double) As Double
        'P1               P2
        '0, xabsoluta,   Ample,XabsolutaMax
        'Y=m * X + n
        Dim nm As Double
        Dim mm As Double
        ' Pixel 0 gives Xabsoluta and pixel Ample gives XabsolutaMax. With the example above,
        ' pixel 180 gives -2.8125 + 15.625 / 1000 * 180 = 0.
        nm = (XabsolutaMax - Xabsoluta) / Ample
        mm = Xabsoluta
        Return nm * XPrima + mm
    End Function

    Public Function TransformarYprimaEnY(YPrima As Double, YMax As Double, AmplitudY As Double, Alçada As Double) As Double
        'aquesta es la interpolacio de  P1          p2
        '                                Alçada               0
        '                               Altura            - AmplitudY
        'Equació de la recta Y = Pendent * X + Origen
        'per la transformacio de y prima a y en valor absolut Y = -AmplitudY/Alçada * YPrima + YMax
        Dim Pendent As Double = -(AmplitudY / Alçada)
        Dim Origen As Double = YMax
        Return Pendent * YPrima + Origen
    End Function

    ''' <summary>
    ''' Returns the Y of the curve at CoordX by linear interpolation between neighbouring rows. The
    ''' range check takes the first and last rows as the ends, so rows must be sorted by ascending
    ''' X. Outside that range nothing is assigned and the function returns 0.
    ''' </summary>
    Public Function Interpolacio(ByVal CoordX As Double) As Double

        'VOL INTERPOLAR UNA COORDENADA X I ENS RETORNA LA CORRESPONENT COORDENADA Y

        'PER FER LA INTERPOLACIO CAL QUE TROBI L'ELEMENT DE LA GRAFICA QUE TINGUI LES COORDENADES X INFERIORS A LA X DONADA

        Dim Matriu(1, 1) As Double

        Dim CoordinadesPunt2 As Double
        Dim CoordinadesPunt1 As Double
        Dim CoordinadesPunt1Y As Double
        Dim CoordinadesPunt2Y As Double

        Dim DistanciaMesPetita = 10.0 ^ 100
        Dim elementinferior As Long

        Matriu = m_MatriuADibuixar

        Dim MOSTRES As Long = UBound(m_MatriuADibuixar)

        If CoordX > m_MatriuADibuixar(MOSTRES, 0) Then
            'no fem res perque no te sentit

        ElseIf CoordX < m_MatriuADibuixar(0, 0) Then
        Else
            ' Example: rows (2, 10) and (4, 20) with CoordX 3 give 10 + (20 - 10) / (4 - 2) * (3 -
            ' 2) = 15. CoordinadesPunt2 holds the lower X and CoordinadesPunt1 the upper X, while
            ' CoordinadesPunt1Y holds the lower Y and CoordinadesPunt2Y the upper Y.
            For I As Long = 0 To MOSTRES
                'MATRIU(0,0) ES EL MES PETIT

                'fiquem el If segon per economitzar 
                If CoordX = m_MatriuADibuixar(I, 0) Then
                    Interpolacio = m_MatriuADibuixar(I, 1)
                    Exit Function

                ElseIf CoordX > m_MatriuADibuixar(I, 0) Then
                    ' DistanciaMesPetita keeps its start value, so every row whose X is below
                    ' CoordX passes this test, and elementinferior ends as the last such row. With
                    ' rows sorted by ascending X that is the lower neighbour, and elementinferior
                    ' + 1 is the upper one.
                    If CoordX - m_MatriuADibuixar(I, 0) < DistanciaMesPetita Then elementinferior = I

                End If
            Next

            'x2
            CoordinadesPunt2 = m_MatriuADibuixar(elementinferior, 0)
            'x1
            CoordinadesPunt1 = m_MatriuADibuixar(elementinferior + 1, 0)

            'Y1
            CoordinadesPunt1Y = m_MatriuADibuixar(elementinferior, 1)

            'Y2
            CoordinadesPunt2Y = m_MatriuADibuixar(elementinferior + 1, 1)

            'SEGUEIXO INTERPOLACIO
            Interpolacio = CoordinadesPunt1Y + (CoordinadesPunt2Y - CoordinadesPunt1Y) / (CoordinadesPunt1 - CoordinadesPunt2) * (CoordX - CoordinadesPunt2)


        End If

    End Function

    'tanca el formulari
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Close()
    End Sub

    'proces de l'estil windows per mostrar les coordenades 
    Private Sub ClasseGrafics_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        ' A right click only redraws, which wipes any readout. A middle click does nothing. Every
        ' other button, the left one included, shows the readout.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            DibuixarMatriu(Me.Width, Me.Height)

        ElseIf e.Button = Windows.Forms.MouseButtons.Middle Then
            'CLIC RATOLI DEL MIG

        Else

            ' An alpha of 240 leaves the box nearly opaque over the grid.
            Dim ColorDelGraf As Color = Color.FromArgb(240, Color.LightGray)
            Dim Grafic As System.Drawing.Graphics = Me.CreateGraphics()

            ' Size 10 also serves as the pixel width per character in the box width estimate.
            Dim NovaFont As Font = New Font(New FontFamily("courier new"), 10)

            Dim Pinzell As System.Drawing.Brush = Brushes.Black

            '----------------------------------------------
            Dim PinzellLinees As Pen = New Pen(Color.Red)

            'definim l'amplada de la linea 
            PinzellLinees.Width = 1

            Dim BrochaGrafic As New SolidBrush(ColorDelGraf)
            'Definim les coordenades en el moment actual

            '----------------------------------------------------------------
            Dim XpecifiquemX As Double = e.X
            ' The click pixel becomes a data X using the scale from the previous draw. All screen
            ' positions below are computed before the redraw, which keeps the same scale while the
            ' window size is unchanged.
            XpecifiquemX = TransformarXPrimaEnX(XpecifiquemX, XAbsolutMaxima, XAbsolut, Ample)
            Dim varProves As Double = XpecifiquemX

            Dim YPuntInterpolat As Double = Me.Interpolacio(varProves)

            Dim XAbsolutamentPrima As Double = TransformarXenXprima(XAbsolut + (BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic), XAbsolutMaxima, XAbsolut, Ample)
            Dim YAbsolutamentPrima As Double = TransformarYenYprima(YAbsolut + (ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic), YAbsolutMaxima, YAbsolut, Alçada)

            Dim XabsolutamentPrima2 As Double = TransformarXenXprima(varProves, XAbsolutMaxima, XAbsolut, Ample)
            Dim YabsolutamentPrima2 As Double = TransformarYenYprima(YPuntInterpolat, YAbsolutMaxima, YAbsolut, Alçada)
            '----------------------------------------------------



            Me.DibuixarMatriu(Me.Width, Me.Height)

            ' The box, text and lines are drawn after the redraw, because the Clear in
            ' DibuixarMatriu would erase anything drawn before it.
            Dim MEVABAKELA As RectangleF = New RectangleF()

            ' Inside the data range the readout follows the interpolated point. Left of the data
            ' it clamps to the first X, and right of it to the last X.
            If varProves >= XPuntMesPetit And varProves <= XPuntMesGran Then

                'posar caixa BLANCA
                Dim LongitudTexte As Long = NovaFont.Size
                Dim NumeroCaracters As Integer
                Dim bbl As Double

                'determinem el nombre de xifres de l'expressio
                If YPuntInterpolat = 0 Then
                    bbl = 1
                ElseIf Abs(YPuntInterpolat) < 0 Then
                    YPuntInterpolat = 1 / YPuntInterpolat
                    bbl = System.Math.Log10(Abs(YPuntInterpolat))
                Else

                    bbl = System.Math.Log10(Abs(YPuntInterpolat))
                End If

                ' The box width is a character count times the font size: 15 plus the digit
                ' estimate. Example: Y 250 gives Log10 of 2.4, CInt gives 2, and 17 * 10 = 170
                ' pixels.
                NumeroCaracters = CInt(bbl) + 15

                ' The box starts 5 pixels right of the point and 60 above it, and is 55 high, so
                ' it covers both text rows, at 55 and 30 above the point.
                MEVABAKELA.Height = 55
                MEVABAKELA.Width = NumeroCaracters * LongitudTexte
                MEVABAKELA.X = XabsolutamentPrima2 + 5
                MEVABAKELA.Y = YabsolutamentPrima2 - 60

                Grafic.FillRectangle(BrochaGrafic, MEVABAKELA)

            End If

            If varProves < XPuntMesPetit Then
                'posar caixa BLANCA
                Dim LongitudTexte As Long = NovaFont.Size
                Dim NumeroCaracters As Integer
                Dim bbl As Double

                'determinem el nombre de xifres de l'expressio
                If Interpolacio(XPuntMesPetit) = 0 Then
                    bbl = 1
                Else
                    bbl = System.Math.Log10(Abs(Interpolacio(XPuntMesPetit)))
                End If
                NumeroCaracters = CInt(bbl) + 15


                MEVABAKELA.Height = 55
                MEVABAKELA.Width = NumeroCaracters * LongitudTexte
                MEVABAKELA.X = TransformarXenXprima(XPuntMesPetit, XAbsolutMaxima, XAbsolut, Ample)
                MEVABAKELA.Y = TransformarYenYprima(Interpolacio(XPuntMesPetit), YAbsolutMaxima, YAbsolut, Alçada) - 55

                Grafic.FillRectangle(BrochaGrafic, MEVABAKELA)
            End If


            If varProves > XPuntMesGran Then
                'posar caixa BLANCA
                Dim LongitudTexte As Long = NovaFont.Size
                Dim NumeroCaracters As Integer
                Dim bbl As Double

                'determinem el nombre de xifres de l'expressio
                If Interpolacio(XPuntMesGran) = 0 Then
                    bbl = 1
                Else
                    bbl = System.Math.Log10(Abs(Interpolacio(XPuntMesGran)))
                End If
                NumeroCaracters = CInt(bbl) + 15

                MEVABAKELA.Height = 55
                MEVABAKELA.Width = NumeroCaracters * LongitudTexte
                MEVABAKELA.X = TransformarXenXprima(XPuntMesGran, XAbsolutMaxima, XAbsolut, Ample)
                MEVABAKELA.Y = TransformarYenYprima(Interpolacio(XPuntMesGran), YAbsolutMaxima, YAbsolut, Alçada) - 55

                Grafic.FillRectangle(BrochaGrafic, MEVABAKELA)
            End If


            '--------------------------------------------------------------------------------------------

            'si el valor del punt es dins dels limits del grafic fem aquesta validacio
            If varProves >= XPuntMesPetit And varProves <= XPuntMesGran Then
                'validem el punt de moment 

                Dim Cadena1 As String = Format(varProves, "###0.000")
                Dim Cadena2 As String = Format(YPuntInterpolat, "###0.000")

                ' Names go 10 pixels right of the point and values 90 pixels right, with rows 25
                ' pixels apart.
                Grafic.DrawString(m_TitolX, NovaFont, Pinzell, XabsolutamentPrima2 + 10, YabsolutamentPrima2 - 55)
                Grafic.DrawString(m_TitolY, NovaFont, Pinzell, XabsolutamentPrima2 + 10, YabsolutamentPrima2 - 30)
                Grafic.DrawString(Cadena1, NovaFont, Pinzell, XabsolutamentPrima2 + 90, YabsolutamentPrima2 - 55)
                Grafic.DrawString(Cadena2, NovaFont, Pinzell, XabsolutamentPrima2 + 90, YabsolutamentPrima2 - 30)

            End If

            'SI EL MOUSE ES MENOR O MES GRAN QUE LA GRAFICA MOSTREM EL PUNT DE L'EXTREM
            If varProves < XPuntMesPetit Then
                'definim les coordenades 
                Dim Cadena1 As String = Format(XPuntMesPetit, "###0.000")
                Dim Cadena2 As String = Format(Interpolacio(XPuntMesPetit), "###0.000")
                Dim X As Double = TransformarXenXprima(XPuntMesPetit, XAbsolutMaxima, XAbsolut, Ample)
                Dim Y As Double = TransformarYenYprima(Me.Interpolacio(XPuntMesPetit), YAbsolutMaxima, YAbsolut, Alçada)

                Dim Xprima As Double = X
                Dim Yprima As Double = Y - 50
                Grafic.DrawString(m_TitolX, NovaFont, Pinzell, Xprima, Yprima)
                Grafic.DrawString(m_TitolY, NovaFont, Pinzell, Xprima, Yprima + 25)
                Grafic.DrawString(Cadena1, NovaFont, Pinzell, Xprima + 90, Yprima)
                Grafic.DrawString(Cadena2, NovaFont, Pinzell, Xprima + 90, Yprima + 25)

            End If

            If varProves > XPuntMesGran Then
                Dim Cadena1 As String = Format(XPuntMesGran, "###0.000")
                Dim Cadena2 As String = Format(Me.Interpolacio(XPuntMesGran), "###0.000")
                Dim X As Double = TransformarXenXprima(XPuntMesGran, XAbsolutMaxima, XAbsolut, Ample)
                Dim Y As Double = TransformarYenYprima(Me.Interpolacio(XPuntMesGran), YAbsolutMaxima, YAbsolut, Alçada)

                Dim Xprima As Double = X
                Dim Yprima As Double = Y - 50
                Grafic.DrawString(m_TitolX, NovaFont, Pinzell, Xprima, Yprima)
                Grafic.DrawString(m_TitolY, NovaFont, Pinzell, Xprima, Yprima + 25)
                Grafic.DrawString(Cadena1, NovaFont, Pinzell, Xprima + 90, Yprima)
                Grafic.DrawString(Cadena2, NovaFont, Pinzell, Xprima + 90, Yprima + 25)

            End If
            '---------------------------------------------------------------------------------------------
            'si el valor del punt es dins dels limits del grafic fem aquesta validacio
            If varProves >= XPuntMesPetit And varProves <= XPuntMesGran Then
                ' The red lines run from the bottom of the box up to the point, and from the left
                ' edge of the box across to it.
                Grafic.DrawLine(PinzellLinees, CSng(XabsolutamentPrima2), CSng(YAbsolutamentPrima), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
                Grafic.DrawLine(PinzellLinees, CSng(XAbsolutamentPrima), CSng(YabsolutamentPrima2), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))

            End If

            ' For a clamped readout the lines are recomputed for the end point of the curve
            ' instead of the click.
            If varProves < XPuntMesPetit Then
                'agafem la X del punt inferior, a XabsolutamentPrima2
                XAbsolutamentPrima = TransformarXenXprima(XAbsolut + (BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic), XAbsolutMaxima, XAbsolut, Ample)
                XabsolutamentPrima2 = TransformarXenXprima(XPuntMesPetit, XAbsolutMaxima, XAbsolut, Ample)
                YAbsolutamentPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic), YAbsolutMaxima, YAbsolut, Alçada)
                YabsolutamentPrima2 = TransformarYenYprima(Me.Interpolacio(XPuntMesPetit), YAbsolutMaxima, YAbsolut, Alçada)

                Grafic.DrawLine(PinzellLinees, CSng(XabsolutamentPrima2), CSng(YAbsolutamentPrima), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
                Grafic.DrawLine(PinzellLinees, CSng(XAbsolutamentPrima), CSng(YabsolutamentPrima2), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
            End If

            If varProves > XPuntMesGran Then
                'agafem la X del punt superior, a XabsolutamentPrima2
                XAbsolutamentPrima = TransformarXenXprima(XAbsolut + (BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic), XAbsolutMaxima, XAbsolut, Ample)
                XabsolutamentPrima2 = TransformarXenXprima(XPuntMesGran, XAbsolutMaxima, XAbsolut, Ample)
                YAbsolutamentPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic), YAbsolutMaxima, YAbsolut, Alçada)
                YabsolutamentPrima2 = TransformarYenYprima(Me.Interpolacio(XPuntMesGran), YAbsolutMaxima, YAbsolut, Alçada)

                Grafic.DrawLine(PinzellLinees, CSng(XabsolutamentPrima2), CSng(YAbsolutamentPrima), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
                Grafic.DrawLine(PinzellLinees, CSng(XAbsolutamentPrima), CSng(YabsolutamentPrima2), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
            End If


        End If

    End Sub

    'PER SIMULAR EL PROGRAMA DEL CLIC DEL RATOLI
    Sub SimulacioMouseClick(ByVal X As Double)
        ' Does what a left click at pixel X does, so code can show a readout without the mouse.
        ' Here the values sit 80 pixels right of the names, against 90 for a real click.
        Dim ColorDelGraf As Color = Color.FromArgb(240, Color.LightGray)
        Dim Grafic As System.Drawing.Graphics = Me.CreateGraphics()
        Dim NovaFont As Font = New Font(New FontFamily("courier new"), 10)
        Dim Pinzell As System.Drawing.Brush = Brushes.Black

        '----------------------------------------------
        Dim PinzellLinees As Pen = New Pen(Color.Red)

        'definim l'amplada de la linea 
        PinzellLinees.Width = 1
        Dim BrochaGrafic As New SolidBrush(ColorDelGraf)

        'Definim les coordenades en el moment actual

        '----------------------------------------------------------------
        Dim XpecifiquemX As Double = X
        XpecifiquemX = TransformarXPrimaEnX(XpecifiquemX, XAbsolutMaxima, XAbsolut, Ample)
        Dim varProves As Double = XpecifiquemX

        Dim YPuntInterpolat As Double = Me.Interpolacio(varProves)

        Dim XAbsolutamentPrima As Double = TransformarXenXprima(XAbsolut + (BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic), XAbsolutMaxima, XAbsolut, Ample)
        Dim YAbsolutamentPrima As Double = TransformarYenYprima(YAbsolut + (ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic), YAbsolutMaxima, YAbsolut, Alçada)

        Dim XabsolutamentPrima2 As Double = TransformarXenXprima(varProves, XAbsolutMaxima, XAbsolut, Ample)
        Dim YabsolutamentPrima2 As Double = TransformarYenYprima(YPuntInterpolat, YAbsolutMaxima, YAbsolut, Alçada)
        '----------------------------------------------------

        Me.DibuixarMatriu(Me.Width, Me.Height)

        Dim MEVABAKELA As RectangleF = New RectangleF()

        If varProves >= XPuntMesPetit And varProves <= XPuntMesGran Then
            'posar caixa BLANCA
            Dim LongitudTexte As Long = NovaFont.Size
            Dim NumeroCaracters As Integer
            Dim bbl As Double

            'determinem el nombre de xifres de l'expressio
            If YPuntInterpolat = 0 Then
                bbl = 1
            ElseIf Abs(YPuntInterpolat) < 0 Then
                YPuntInterpolat = 1 / YPuntInterpolat
                bbl = System.Math.Log10(Abs(YPuntInterpolat))
            Else

                bbl = System.Math.Log10(Abs(YPuntInterpolat))
            End If

            NumeroCaracters = CInt(bbl) + 15

            MEVABAKELA.Height = 55
            MEVABAKELA.Width = NumeroCaracters * LongitudTexte
            MEVABAKELA.X = XabsolutamentPrima2 + 5
            MEVABAKELA.Y = YabsolutamentPrima2 - 60

            Grafic.FillRectangle(BrochaGrafic, MEVABAKELA)

        End If

        If varProves < XPuntMesPetit Then
            'posar caixa BLANCA
            Dim LongitudTexte As Long = NovaFont.Size
            Dim NumeroCaracters As Integer
            Dim bbl As Double

            'determinem el nombre de xifres de l'expressio
            If Interpolacio(XPuntMesPetit) = 0 Then
                bbl = 1
            Else
                bbl = System.Math.Log10(Abs(Interpolacio(XPuntMesPetit)))
            End If
            NumeroCaracters = CInt(bbl) + 15


            MEVABAKELA.Height = 55
            MEVABAKELA.Width = NumeroCaracters * LongitudTexte
            MEVABAKELA.X = TransformarXenXprima(XPuntMesPetit, XAbsolutMaxima, XAbsolut, Ample)
            MEVABAKELA.Y = TransformarYenYprima(Interpolacio(XPuntMesPetit), YAbsolutMaxima, YAbsolut, Alçada) - 55

            Grafic.FillRectangle(BrochaGrafic, MEVABAKELA)
        End If


        If varProves > XPuntMesGran Then
            'posar caixa BLANCA
            Dim LongitudTexte As Long = NovaFont.Size
            Dim NumeroCaracters As Integer
            Dim bbl As Double

            'determinem el nombre de xifres de l'expressio
            If Interpolacio(XPuntMesGran) = 0 Then
                bbl = 1
            Else
                bbl = System.Math.Log10(Abs(Interpolacio(XPuntMesGran)))
            End If
            NumeroCaracters = CInt(bbl) + 15

            MEVABAKELA.Height = 55
            MEVABAKELA.Width = NumeroCaracters * LongitudTexte
            MEVABAKELA.X = TransformarXenXprima(XPuntMesGran, XAbsolutMaxima, XAbsolut, Ample)
            MEVABAKELA.Y = TransformarYenYprima(Interpolacio(XPuntMesGran), YAbsolutMaxima, YAbsolut, Alçada) - 55

            Grafic.FillRectangle(BrochaGrafic, MEVABAKELA)
        End If


        '--------------------------------------------------------------------------------------------

        'si el valor del punt es dins dels limits del grafic fem aquesta validacio
        If varProves >= XPuntMesPetit And varProves <= XPuntMesGran Then
            'validem el punt de moment 

            Dim Cadena1 As String = Format(varProves, "###0.000")
            Dim Cadena2 As String = Format(YPuntInterpolat, "###0.000")

            Grafic.DrawString(m_TitolX, NovaFont, Pinzell, XabsolutamentPrima2 + 10, YabsolutamentPrima2 - 55)
            Grafic.DrawString(m_TitolY, NovaFont, Pinzell, XabsolutamentPrima2 + 10, YabsolutamentPrima2 - 30)
            Grafic.DrawString(Cadena1, NovaFont, Pinzell, XabsolutamentPrima2 + 80, YabsolutamentPrima2 - 55)
            Grafic.DrawString(Cadena2, NovaFont, Pinzell, XabsolutamentPrima2 + 80, YabsolutamentPrima2 - 30)

        End If

        'SI EL PUNT ES MENOR O MES GRAN QUE LA GRAFICA MOSTREM EL PUNT DE L'EXTREM
        If varProves < XPuntMesPetit Then
            'definim les coordenades 
            Dim Cadena1 As String = Format(XPuntMesPetit, "###0.000")
            Dim Cadena2 As String = Format(Interpolacio(XPuntMesPetit), "###0.000")
            Dim XPunt As Double = TransformarXenXprima(XPuntMesPetit, XAbsolutMaxima, XAbsolut, Ample)
            Dim YPunt As Double = TransformarYenYprima(Me.Interpolacio(XPuntMesPetit), YAbsolutMaxima, YAbsolut, Alçada)

            Dim Xprima As Double = XPunt
            Dim Yprima As Double = YPunt - 50
            Grafic.DrawString(m_TitolX, NovaFont, Pinzell, Xprima, Yprima)
            Grafic.DrawString(m_TitolY, NovaFont, Pinzell, Xprima, Yprima + 25)
            Grafic.DrawString(Cadena1, NovaFont, Pinzell, Xprima + 80, Yprima)
            Grafic.DrawString(Cadena2, NovaFont, Pinzell, Xprima + 80, Yprima + 25)

        End If

        If varProves > XPuntMesGran Then
            Dim Cadena1 As String = Format(XPuntMesGran, "###0.000")
            Dim Cadena2 As String = Format(Me.Interpolacio(XPuntMesGran), "###0.000")
            Dim XPunt As Double = TransformarXenXprima(XPuntMesGran, XAbsolutMaxima, XAbsolut, Ample)
            Dim YPunt As Double = TransformarYenYprima(Me.Interpolacio(XPuntMesGran), YAbsolutMaxima, YAbsolut, Alçada)

            Dim Xprima As Double = XPunt
            Dim Yprima As Double = YPunt - 50
            Grafic.DrawString(m_TitolX, NovaFont, Pinzell, Xprima, Yprima)
            Grafic.DrawString(m_TitolY, NovaFont, Pinzell, Xprima, Yprima + 25)
            Grafic.DrawString(Cadena1, NovaFont, Pinzell, Xprima + 80, Yprima)
            Grafic.DrawString(Cadena2, NovaFont, Pinzell, Xprima + 80, Yprima + 25)

        End If
        '---------------------------------------------------------------------------------------------
        'si el valor del punt es dins dels limits del grafic fem aquesta validacio
        If varProves >= XPuntMesPetit And varProves <= XPuntMesGran Then
            Grafic.DrawLine(PinzellLinees, CSng(XabsolutamentPrima2), CSng(YAbsolutamentPrima), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
            Grafic.DrawLine(PinzellLinees, CSng(XAbsolutamentPrima), CSng(YabsolutamentPrima2), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
        End If

        If varProves < XPuntMesPetit Then
            'agafem la X del punt inferior, a XabsolutamentPrima2
            XAbsolutamentPrima = TransformarXenXprima(XAbsolut + (BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic), XAbsolutMaxima, XAbsolut, Ample)
            XabsolutamentPrima2 = TransformarXenXprima(XPuntMesPetit, XAbsolutMaxima, XAbsolut, Ample)
            YAbsolutamentPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic), YAbsolutMaxima, YAbsolut, Alçada)
            YabsolutamentPrima2 = TransformarYenYprima(Me.Interpolacio(XPuntMesPetit), YAbsolutMaxima, YAbsolut, Alçada)

            Grafic.DrawLine(PinzellLinees, CSng(XabsolutamentPrima2), CSng(YAbsolutamentPrima), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
            Grafic.DrawLine(PinzellLinees, CSng(XAbsolutamentPrima), CSng(YabsolutamentPrima2), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
        End If

        If varProves > XPuntMesGran Then
            'agafem la X del punt superior, a XabsolutamentPrima2
            XAbsolutamentPrima = TransformarXenXprima(XAbsolut + (BASETOTAL * m_MargeEsquerraDelRecuadreDelGrafic), XAbsolutMaxima, XAbsolut, Ample)
            XabsolutamentPrima2 = TransformarXenXprima(XPuntMesGran, XAbsolutMaxima, XAbsolut, Ample)
            YAbsolutamentPrima = TransformarYenYprima(YAbsolut + (ALÇADATOTAL * m_MargeInferiorDelRecuadreDelGrafic), YAbsolutMaxima, YAbsolut, Alçada)
            YabsolutamentPrima2 = TransformarYenYprima(Me.Interpolacio(XPuntMesGran), YAbsolutMaxima, YAbsolut, Alçada)

            Grafic.DrawLine(PinzellLinees, CSng(XabsolutamentPrima2), CSng(YAbsolutamentPrima), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
            Grafic.DrawLine(PinzellLinees, CSng(XAbsolutamentPrima), CSng(YabsolutamentPrima2), CSng(XabsolutamentPrima2), CSng(YabsolutamentPrima2))
        End If
    End Sub

    '-------------------------------------------------------------------------------------------------------

    'quan el formulari es torna a pintar (Mono esborra el que s'ha dibuixat), tornem a dibuixar el grafic
    Private Sub ClasseGrafics_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Ample > 0 And Alçada > 0 Then DibuixarMatriu(Ample, Alçada)
    End Sub

    Private Sub VeureGràficToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeureGràficToolStripMenuItem.Click
        DibuixarMatriu(Me.Width, Me.Height)
    End Sub

    'PROCES PER DETERMINAR LA GRAFICA SI POSEM A la propietat volsMenuStrip=false, no ens surti res.
    Private Sub ClasseGrafics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The menu is hidden once, at load. Changing m_VolsMenuStrip after the form is shown has
        ' no effect.
        If m_VolsMenuStrip = False Then MenuStrip1.Visible = False
    End Sub

    'A SOTA TOTES LES FUNCIONALITATS DE LA BARRA MENÚ DEL GRÀFIC
    Private Sub TriarColorDeFonsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TriarColorDeFonsToolStripMenuItem.Click
        ' The dialog result is not checked, so Cancel still applies ColorDialog1.Color: the last
        ' colour chosen, or black before any choice.
        ColorDialog1.ShowDialog()
        m_ColorDeFons = ColorDialog1.Color
        DibuixarMatriu(Me.Width, Me.Height)
    End Sub
    'PROCES PER VEURE EL TEXT
    Dim WithEvents FrmText As FrmText
    Private Sub VeureTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeureTextToolStripMenuItem.Click
        ' The new FrmText goes into the WithEvents field before ShowDialog. That field wires
        ' FrmText_Load, which fills the table before the dialog appears, and FrmText_FormClosed.
        FrmText = New FrmText
        FrmText.ShowDialog()
    End Sub

    Private Sub TancaToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TancaToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub FrmText_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmText.FormClosed
        ' The redraw waits for the timer instead of running here, so it happens once the message
        ' loop runs again after the dialog has gone. The chart is drawn with CreateGraphics, so it
        ' has to be redrawn after the area the dialog covered has been repainted.
        Timer1.Interval = 20
        Timer1.Start()
    End Sub

    'aquest timer fa que en tancar el form de text es torni a dibuixar el grafic
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first makes each closing of the text dialog give exactly one redraw.
        Timer1.Stop()
        DibuixarMatriu(Me.Width, Me.Height)
    End Sub

    'OMPLE EL FORM DE TEXT AMB LA TAULA DE VALORS
    Private Sub FrmText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmText.Load
        Dim zs As New System.Drawing.Point
        zs.X = 9
        zs.Y = 9

        ' The text box fills the dialog less 25 pixels of width and 74 of height, placed at (9,
        ' 9).
        FrmText.RichTextBox1.Width = Me.FrmText.Width - 25

        FrmText.RichTextBox1.Height = Me.FrmText.Height - 74
        FrmText.RichTextBox1.Location = zs
        FrmText.RichTextBox1.SelectionIndent = 20
        FrmText.RichTextBox1.Visible = True

        'escriurem la taula de valors de x i y

        Dim X As Double
        Dim VALORINCREMENTTAVALOR As Double

        Dim Cadena As String
        Dim TERCERANA As String

        'definim la longitud de la matriu
        VALORINCREMENTTAVALOR = m_MatriuADibuixar.GetUpperBound(0)

        ' Font on a RichTextBox applies to all its text, so the later FontDeLesUnitats assignment
        ' is what the whole table shows.
        FrmText.RichTextBox1.Font = FontDelTitol

        FrmText.RichTextBox1.Text = vbCrLf
        FrmText.RichTextBox1.Text = vbCrLf

        FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & "------------------------------------------------------" & vbCrLf

        ' Assigning Text replaces everything before it, so the table starts with the title. The
        ' blank lines and dashes written above are discarded.
        FrmText.RichTextBox1.Text = TitolDelGrafic & vbCrLf
        FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & "------------------------------------------------------" & vbCrLf

        '(definim el titol de les X de les Y )
        FrmText.RichTextBox1.Font = FontDeLesUnitats

        FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & TitolDeLeixX & "                       " & TitolDeLeixY & vbCrLf & vbCrLf

        'ordenem la matriu en columnes
        For X = 0 To VALORINCREMENTTAVALOR
            ' "###0.000" gives three decimals and no thousands separator, for example 1234.5
            ' becomes "1234.500".
            Cadena = Format(Me.m_MatriuADibuixar(X, 0), "###0.000")
            TERCERANA = Format(Me.m_MatriuADibuixar(X, 1), "###0.000")

            ' Cadena is turned back into a number for these comparisons. Negative X falls into the
            ' first branch, and an X of 10,000,000 or more matches no branch, so its row is left
            ' out of the table.
            If Cadena < 10 Then
                FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & Cadena & "                      " & TERCERANA & vbCrLf
            ElseIf Cadena >= 10 And Cadena < 100 Then
                FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & Cadena & "                    " & TERCERANA & vbCrLf
            ElseIf Cadena >= 100 And Cadena < 1000 Then
                FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & Cadena & "                  " & TERCERANA & vbCrLf
            ElseIf Cadena >= 1000 And Cadena < 10000 Then
                FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & Cadena & "                " & TERCERANA & vbCrLf
            ElseIf Cadena >= 10000 And Cadena < 100000 Then
                FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & Cadena & "              " & TERCERANA & vbCrLf
            ElseIf Cadena >= 100000 And Cadena < 1000000 Then
                FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & Cadena & "            " & TERCERANA & vbCrLf
            ElseIf Cadena >= 1000000 And Cadena < 10000000 Then
                FrmText.RichTextBox1.Text = FrmText.RichTextBox1.Text & Cadena & "          " & TERCERANA & vbCrLf
            End If
        Next
    End Sub
End Class
