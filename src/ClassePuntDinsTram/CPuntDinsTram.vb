''' <summary>
''' A defining point of the tendon, ClasseTendo's CPunt, together with the span it lies in.
''' CoordenadaX is measured from the start of that span.
''' </summary>
Public Class CPuntDinsTram
    Inherits ClasseTendo.CPunt
    Private m_Tram As ClasseTram.CTram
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
