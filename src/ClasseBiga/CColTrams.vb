' Keeps an ordered list of CTram spans. AfegirTram builds a tram from its coordinates, end-node
' flags, section and concrete and appends it, and the other members count, remove or reach trams
' by zero-based position.
Imports System.Collections.ObjectModel
Imports ClasseFormigó, Clase_Seccio

Public Class CColTrams
    '***********************
    'Variables Locales
    '***********************
    Private m_col As New Collection(Of CTram)
    '***********************
    'Funcions del Mètode
    '***********************

    Public Sub AfegirTram(ByVal CoordenadaXInicial As Double, ByVal CoordenadaXFinal As Double, ByVal PrimerNusArticulat As Boolean, ByVal PrimerNusEncastat As Boolean, ByVal PrimerNusVoladis As Boolean, ByVal UltimNusArticulat As Boolean, ByVal UltimNusEncastat As Boolean, ByVal UltimNusVoladis As Boolean, ByVal Seccio As CSeccio, ByVal Formigo As CFormigó)

        Dim NouTram As New CTram

        NouTram.CoordenadaXInicial = CoordenadaXInicial
        NouTram.CoordenadaXFinal = CoordenadaXFinal
        NouTram.PrimerNusArticulat = PrimerNusArticulat
        NouTram.PrimerNusEncastat = PrimerNusEncastat
        NouTram.PrimerNusVoladis = PrimerNusVoladis
        NouTram.UltimNusArticulat = UltimNusArticulat
        NouTram.UltimNusEncastat = UltimNusEncastat
        NouTram.UltimNusVoladis = UltimNusVoladis
        NouTram.Formigo = Formigo
        NouTram.Seccio = Seccio

        ' Appends at the end, so the index of a tram follows the order of the calls, less any
        ' removals; no coordinate or flag is checked here.
        m_col.Add(NouTram)
    End Sub
    ''' <summary>
    ''' CInt throws for values outside Integer range, and RemoveAt throws for an index below 0 or
    ''' not below the count; later trams shift down one index.
    ''' </summary>
    Public Sub EsborrarTram(ByVal NumerotramAEsborrar As Long)
        m_col.RemoveAt(CInt(NumerotramAEsborrar))
    End Sub
    Public Function ComptarNumeroDeTrams() As Long
        ComptarNumeroDeTrams = m_col.Count
    End Function
    ''' <summary>
    ''' Default, so a CColTrams can be indexed directly as Trams(i); the setter replaces the tram at
    ''' an existing index and cannot append.
    ''' </summary>
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CTram
        Get
            EntrarDinsDelComponentDeLaColeccio = m_col.Item(i)
        End Get
        Set(ByVal Valor As CTram)
            m_col.Item(i) = Valor
        End Set
    End Property


End Class
