''' <summary>
''' CPunt is a plain holder of five Double values: three coordinates plus Pendent and
''' DistanciaPuntInflexio. CColPunts builds one CPunt per call from five arguments and keeps them in
''' insertion order. CColTendo does the same for CTendo instances made with the parameterless
''' constructor. Both lists use zero-based positions, and removing an entry shifts every later one
''' down by one.
''' </summary>
Public Class CPunt
    Private m_CoordenadaX As Double
    Private m_CoordenadaY As Double
    Private m_CoordenadaZ As Double
    Private m_Pendent As Double
    Private m_DistanciaPuntInflexio As Double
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
End Class
Public Class CColPunts

    ''' <summary>
    ''' Position 0 holds the first point added.
    ''' </summary>
    Dim m_col As New System.Collections.ObjectModel.Collection(Of CPunt)
    ''' <summary>
    ''' Each call creates a separate CPunt with no duplicate check, so identical values added twice
    ''' give two entries.
    ''' </summary>
    Public Sub AfegirPunt(ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal Pendent As Double, ByVal DistanciaPuntInflexio As Double)
        Dim punt As New CPunt
        punt.CoordenadaX = X
        punt.CoordenadaY = Y
        punt.CoordenadaZ = Z
        punt.Pendent = Pendent
        punt.DistanciaPuntInflexio = DistanciaPuntInflexio
        m_col.Add(punt)
    End Sub
    ''' <summary>
    ''' CInt throws OverflowException for values outside Integer range, and RemoveAt rejects
    ''' positions outside 0 to Count-1. Example: with three points, removing 1 moves the former
    ''' index 2 to index 1.
    ''' </summary>
    Public Sub EsborraPunt(ByVal NumeroPuntAEsborrar As Long)
        m_col.RemoveAt(CInt(NumeroPuntAEsborrar))
    End Sub
    Public Function ComptarNumeroDePunts() As Long
        ComptarNumeroDePunts = m_col.Count

    End Function
    ''' <summary>
    ''' As the default property, this allows col(i). Setting it replaces the entry at i without
    ''' changing the count.
    ''' </summary>
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CPunt
        Get
            Return m_col.Item(i)
        End Get
        Set(ByVal Valor As CPunt)
            m_col.Item(i) = Valor
        End Set
    End Property
End Class
Public Class CColTendo
    Dim m_ColTendo As New System.Collections.ObjectModel.Collection(Of CTendo)
    ''' <summary>
    ''' The new CTendo is reached at index ComptarNumeroDeTendons() - 1 right after this call.
    ''' </summary>
    Public Sub AfegirTendo()
        Dim Tendo As New CTendo()
        m_ColTendo.Add(Tendo)
    End Sub
    ''' <summary>
    ''' Conversion, range rules and shifting are the same as in EsborraPunt.
    ''' </summary>
    Public Sub EsborrarTendo(ByVal NumeroTendoAEsborrar As Long)
        m_ColTendo.RemoveAt(CInt(NumeroTendoAEsborrar))
    End Sub
    Public Function ComptarNumeroDeTendons() As Long
        ComptarNumeroDeTendons = m_ColTendo.Count
    End Function
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CTendo
        Get
            Return m_ColTendo.Item(i)
        End Get
        Set(ByVal Valor As CTendo)
            m_ColTendo.Item(i) = Valor
        End Set
    End Property
End Class
