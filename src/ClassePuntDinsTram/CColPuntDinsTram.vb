''' <summary>
''' Positions are zero-based and follow insertion order; the caller sorts the points itself.
''' Removing a point shifts every later point down by one index.
''' </summary>
Public Class CColPuntDinsTram

    Dim m_col As New System.Collections.ObjectModel.Collection(Of CPuntDinsTram)
    ''' <summary>
    ''' Appends at the end, so the new point's index is the count before the call. Values are stored
    ''' unchecked.
    ''' </summary>
    Public Sub AfegirPunt(ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal Pendent As Double, ByVal DistanciaPuntInflexio As Double, ByVal Tram As ClasseTram.CTram)
        Dim punt As New CPuntDinsTram
        punt.CoordenadaX = X
        punt.CoordenadaY = Y
        punt.CoordenadaZ = Z
        punt.Pendent = Pendent
        punt.DistanciaPuntInflexio = DistanciaPuntInflexio
        punt.Tram = Tram
        m_col.Add(punt)
    End Sub
    Public Sub EsborraPunt(ByVal NumeroPuntAEsborrar As Long)
        m_col.RemoveAt(CInt(NumeroPuntAEsborrar))
    End Sub
    Public Function ComptarNumeroDePunts() As Long
        ComptarNumeroDePunts = m_col.Count

    End Function
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CPuntDinsTram
        Get
            Return m_col.Item(i)
        End Get
        Set(ByVal Valor As CPuntDinsTram)
            m_col.Item(i) = Valor
        End Set
    End Property
End Class
