''' <summary>
''' A defining point of the tendon, as ClasseTendo's CPunt, together with the span it lies in.
''' CoordenadaX is measured from the start of that span.
''' </summary>
Public Class CPuntDinsTram
    Private m_CoordenadaX As Double
    Private m_CoordenadaY As Double
    Private m_CoordenadaZ As Double
    Private m_Pendent As Double
    Private m_DistanciaPuntInflexio As Double
    Private m_Tram As ClasseTram.CTram
    Public Property CoordenadaX() As Double
        Get
            Return m_CoordenadaX
        End Get
        Set(ByVal Value As Double)
            m_CoordenadaX = Value
        End Set
    End Property
    Public Property CoordenadaY() As Double
        Get
            Return m_CoordenadaY
        End Get
        Set(ByVal Value As Double)
            m_CoordenadaY = Value
        End Set
    End Property
    Public Property CoordenadaZ() As Double
        Get
            Return m_CoordenadaZ
        End Get
        Set(ByVal Value As Double)
            m_CoordenadaZ = Value
        End Set
    End Property
    Public Property Pendent() As Double
        Get
            Return m_Pendent
        End Get
        Set(ByVal Value As Double)
            m_Pendent = Value
        End Set
    End Property
    Public Property DistanciaPuntInflexio() As Double
        Get
            Return m_DistanciaPuntInflexio
        End Get
        Set(ByVal Value As Double)
            m_DistanciaPuntInflexio = Value
        End Set
    End Property
    ''' <summary>
    ''' The span object itself, not a copy; its Denominacio is the one-based span number.
    ''' </summary>
    Public Property Tram() As ClasseTram.CTram
        Get
            Return m_Tram
        End Get
        Set(ByVal Value As ClasseTram.CTram)
            m_Tram = Value
        End Set
    End Property
End Class
