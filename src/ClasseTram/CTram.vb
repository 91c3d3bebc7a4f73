''' Classe que serveix per modelitzar els trams. Defineix les propietats que caracteritzen
''' un tram.
Public Class CTram

    ' Declaració de les variables locals de la classe
    Private m_Denominacio As Integer
    Private m_Longitud As Double
    ''' <summary>
    ''' Each new span gets its own default material, section and nodes. AfegirTram then overwrites
    ''' them with the objects it is given.
    ''' </summary>
    Private m_Material As New ClasseFormigó.CFormigó
    Private m_Seccio As New Clase_Seccio.CSeccio
    Private m_NusDret As New ClasseNus.CNus
    Private m_NusEsquerra As New ClasseNus.CNus
    Private m_PesPropi As Double
    Private m_SobreCarregaUs As Double
    ''' <summary>
    ''' This is the interval count that both discretisation methods divide the length by.
    ''' </summary>
    Private m_NombrePuntsPerDiscretitzar As Long

    ''' <summary>
    ''' Each span keeps its own point collection. Both discretisation methods empty it and refill
    ''' it.
    ''' </summary>
    Private m_ColeccioDePuntsDeDiscretitzacio As New CColPuntsDiscretitzacio

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat de la denominació
    Public Property Denominacio() As Integer
        Get
            Denominacio = m_Denominacio
        End Get
        Set(ByVal Value As Integer)
            m_Denominacio = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat de la longitud del tram
    Public Property Longitud() As Double
        Get
            Longitud = m_Longitud
        End Get
        Set(ByVal Value As Double)
            m_Longitud = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat de,el material de la 
    ''' que disposa un determinat tram
    Public Property Material() As ClasseFormigó.CFormigó
        Get
            Material = m_Material
        End Get
        Set(ByVal Value As ClasseFormigó.CFormigó)
            m_Material = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat de la secció
    Public Property Seccio() As Clase_Seccio.CSeccio
        Get
            Seccio = m_Seccio
        End Get
        Set(ByVal Value As Clase_Seccio.CSeccio)
            m_Seccio = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat del nus dret del tram
    Public Property NusDret() As ClasseNus.CNus
        Get
            NusDret = m_NusDret
        End Get
        Set(ByVal Value As ClasseNus.CNus)
            m_NusDret = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat del nus esquerra del tram
    Public Property NusEsquerra() As ClasseNus.CNus
        Get
            NusEsquerra = m_NusEsquerra
        End Get
        Set(ByVal Value As ClasseNus.CNus)
            m_NusEsquerra = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat del pes propi del tram
    Public Property PesPropi() As Double
        Get
            PesPropi = m_PesPropi
        End Get
        Set(ByVal Value As Double)
            m_PesPropi = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la sobre
    ''' càrrega d'ús de del tram 
    Public Property SobreCarregaUs() As Double
        Get
            SobreCarregaUs = m_SobreCarregaUs
        End Get
        Set(ByVal Value As Double)
            m_SobreCarregaUs = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR el nombre de punts per
    ''' discretitzar el tram
    Public Property NombrePuntsPerDiscretitzar() As Long
        Get
            NombrePuntsPerDiscretitzar = m_NombrePuntsPerDiscretitzar
        End Get
        Set(ByVal Value As Long)
            m_NombrePuntsPerDiscretitzar = Value
        End Set
    End Property

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR la propietat que ens 
    ''' permet accedir a les propietats de la classe CColPuntsDiscretitzacio
    Public Property EntrarDinsLaColeccioDePuntsDiscretitzacio() As CColPuntsDiscretitzacio
        Get
            EntrarDinsLaColeccioDePuntsDiscretitzacio = m_ColeccioDePuntsDeDiscretitzacio
        End Get
        Set(ByVal Value As CColPuntsDiscretitzacio)
            m_ColeccioDePuntsDeDiscretitzacio = Value
        End Set
    End Property

    ''' Determina el punt de Discretizacio del tram
    Public Sub DiscretitzarTram()

        'Declaració de variables locals de la sub
        Dim CoordenadaX As Double
        Dim IncLong As Double
        Dim Comptador As Long
        Dim Hj, AuxHj As Integer
        Dim LongTram As Double
        Dim NumeroPunts, NumeroIntervals As Long
        Dim Seleccionat As Boolean = False

        '------------------PRIMERA FASE-----------------
        'Esborra qualsevol punt de discretització anterior
        'en cas que existeix
        NumeroPunts = m_ColeccioDePuntsDeDiscretitzacio.ComptarNumeroDePunts()
        ' Deleting from the last index down keeps every remaining index valid. Going forward would
        ' shift the later points and run past the end.
        For Comptador = NumeroPunts - 1 To 0 Step -1
            m_ColeccioDePuntsDeDiscretitzacio.EsborraPunt(Comptador)
        Next Comptador

        '---------------SEGONA FASE---------------------
        'En aquest bloc es generen els punts de discretització
        'Construccio del tram sense nus

        'Denota amb una variable la longitud del tram
        LongTram = m_Longitud

        'Determina el nombre d'intervals en que es dividira l'element
        NumeroIntervals = m_NombrePuntsPerDiscretitzar

        'Determina l'Hj de cada interval
        IncLong = LongTram / NumeroIntervals

        'Ajusta a una variable auxiliar el nombre d'intervals del tram
        AuxHj = CInt(NumeroIntervals)

        ' This gives N points from 0 up to, but not including, the span length. The end node is
        ' left out here and is only added for the last span. For example, Longitud 6 and 4
        ' intervals give IncLong 1.5 and points 0, 1.5, 3 and 4.5. With 0 intervals, IncLong
        ' becomes infinite and the loop does not run, so no points are added. A count above
        ' Int32.MaxValue makes CInt throw OverflowException.
        For Hj = 0 To AuxHj - 1

            'Determina la coordenada dels punts de discretització dins del tram
            CoordenadaX = IncLong * Hj

            'Afegeix punts de discretització del tram dins la col·leccio de punts 
            'de discretització
            EntrarDinsLaColeccioDePuntsDiscretitzacio.AfegirPunt(CoordenadaX, Seleccionat)
        Next Hj
    End Sub

    ''' Determina el punt de Discretizacio del tram en el cas que sigui el darrer tram
    Public Sub DiscretitzarTramEnElCasQueSiguiElDarrer()

        'Declaració de variables locals de la sub
        Dim CoordenadaX As Double
        Dim IncLong As Double
        Dim Comptador As Long
        Dim Hj As Integer
        Dim ValorAuxiliar As Integer
        Dim LongTram As Double
        Dim NumeroPunts, NumeroIntervals As Long
        Dim Seleccionat As Boolean = False

        '------------------PRIMERA FASE-----------------
        'Esborra qualsevol punt de discretització anterior
        'en cas que existeix
        NumeroPunts = m_ColeccioDePuntsDeDiscretitzacio.ComptarNumeroDePunts()
        ' This deletes in reverse for the same reason as in DiscretitzarTram.
        For Comptador = NumeroPunts - 1 To 0 Step -1
            m_ColeccioDePuntsDeDiscretitzacio.EsborraPunt(Comptador)
        Next Comptador

        '---------------SEGONA FASE---------------------
        'En aquest bloc es generen els punts de discretització
        'Construccio del tram

        'Denota amb una variable la longitud del tram
        LongTram = m_Longitud

        'Determina el nombre d'intervals en que es dividira l'element
        NumeroIntervals = m_NombrePuntsPerDiscretitzar


        'Determina l'Hj de cada interval
        IncLong = LongTram / NumeroIntervals

        'Denota amb una variable el nombre d'intervals
        ValorAuxiliar = CInt(NumeroIntervals)

        ' The inclusive upper bound adds one more point, at IncLong * N, which is the span length
        ' up to rounding. For example, Longitud 6 and 4 intervals give points 0, 1.5, 3, 4.5 and
        ' 6. With 0 intervals, the single point is 0 * Infinity, which is NaN.
        For Hj = 0 To ValorAuxiliar

            'Determina la coordenada dels punts de discretització dins del tram
            CoordenadaX = (IncLong * Hj)

            'Afegeix punts de discretització del tram dins la col·leccio de punts 
            'de discretització
            EntrarDinsLaColeccioDePuntsDiscretitzacio.AfegirPunt(CoordenadaX, Seleccionat)
        Next Hj

    End Sub

End Class
