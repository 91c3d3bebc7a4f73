' Models one span of a beam between a start node and an end node, each flagged as Articulat,
' Encastat or Voladis, and computes its fixed-end moments and reactions under a uniform load from
' its own weight. Every moment and reaction method first calls CalcularCarregaLineal and
' CalcularLongitudTram, so the load q = area × density and the length L are recomputed on each
' call from the current section, concrete and coordinates. The flag pairs are tested in a fixed
' order, the first matching pair picks the formula, and each result is also kept in a private
' field.
Imports System.Math, ClasseFormigó, Clase_Seccio

Public Class CTram
    Private m_Seccio As New Clase_Seccio.CSeccio
    Private m_Formigo As New ClasseFormigó.CFormigó
    Private m_PrimerNusArticulat As Boolean
    Private m_PrimerNusEncastat As Boolean
    Private m_PrimerNusVoladis As Boolean
    Private m_UltimNusArticulat As Boolean
    Private m_UltimNusEncastat As Boolean
    Private m_UltimNusVoladis As Boolean
    ''' <summary>
    ''' Holds the last value from CalcularLongitudTram; it changes only when that method runs.
    ''' </summary>
    Private m_LongitudTram As Double
    Private m_CoordenadaXInicial As Double
    Private m_CoordenadaXFinal As Double
    ''' <summary>
    ''' Cached results of the four Calcular methods; each is written only when a flag pair matches,
    ''' so after an unmatched call it still holds an earlier value.
    ''' </summary>
    Private m_MomentEncastamentPerfecteNusDret As Double
    Private m_MomentEncastamentPerfecteNusEsquerra As Double
    Private m_ReaccioPerfecteNusDreta As Double
    Private m_ReaccioPerfecteNusEsquerra As Double
    Private m_NumeroDeTrams As Integer
    ''' <summary>
    ''' The load q per unit length, set by CalcularCarregaLineal.
    ''' </summary>
    Private m_CarregaLineal As Double
    Private m_RigidesaDelTram As Double

    ''' <summary>
    ''' Each new tram gets its own CSeccio and CFormigó here, so Area and Densitat can be read
    ''' before any setter runs.
    ''' </summary>
    Public Sub New()
        m_Seccio = New Clase_Seccio.CSeccio
        m_Formigo = New ClasseFormigó.CFormigó
    End Sub

    Public Property Seccio() As Clase_Seccio.CSeccio
        Get
            Seccio = m_Seccio
        End Get
        Set(ByVal Valor As Clase_Seccio.CSeccio)
            m_Seccio = Valor
        End Set
    End Property
    Public Property Formigo() As ClasseFormigó.CFormigó
        Get
            Formigo = m_Formigo
        End Get
        Set(ByVal Valor As ClasseFormigó.CFormigó)
            m_Formigo = Valor
        End Set
    End Property
    Public Property PrimerNusArticulat() As Boolean
        Get
            PrimerNusArticulat = m_PrimerNusArticulat
        End Get
        Set(ByVal Valor As Boolean)
            m_PrimerNusArticulat = Valor
        End Set
    End Property
    Public Property PrimerNusEncastat() As Boolean
        Get
            PrimerNusEncastat = m_PrimerNusEncastat
        End Get
        Set(ByVal Valor As Boolean)
            m_PrimerNusEncastat = Valor
        End Set
    End Property
    Public Property PrimerNusVoladis() As Boolean
        Get
            PrimerNusVoladis = m_PrimerNusVoladis
        End Get
        Set(ByVal Valor As Boolean)
            m_PrimerNusVoladis = Valor
        End Set
    End Property
    Public Property UltimNusArticulat() As Boolean
        Get
            UltimNusArticulat = m_UltimNusArticulat
        End Get
        Set(ByVal Valor As Boolean)
            m_UltimNusArticulat = Valor
        End Set
    End Property
    Public Property UltimNusEncastat() As Boolean
        Get
            UltimNusEncastat = m_UltimNusEncastat
        End Get
        Set(ByVal Valor As Boolean)
            m_UltimNusEncastat = Valor
        End Set
    End Property
    Public Property UltimNusVoladis() As Boolean
        Get
            UltimNusVoladis = m_UltimNusVoladis
        End Get
        Set(ByVal Valor As Boolean)
            m_UltimNusVoladis = Valor
        End Set
    End Property
    Public Property CoordenadaXInicial() As Double
        Get
            CoordenadaXInicial = m_CoordenadaXInicial
        End Get
        Set(ByVal Valor As Double)
            m_CoordenadaXInicial = Valor
        End Set
    End Property
    Public Property CoordenadaXFinal() As Double
        Get
            CoordenadaXFinal = m_CoordenadaXFinal
        End Get
        Set(ByVal Valor As Double)
            m_CoordenadaXFinal = Valor
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the same m_Seccio field as Seccio, so a change through either property is
    ''' seen by the other.
    ''' </summary>
    Public Property EntrarDinsDeLaColeccioDeSeccio() As Clase_Seccio.CSeccio
        Get
            EntrarDinsDeLaColeccioDeSeccio = m_Seccio
        End Get
        Set(ByVal Valor As Clase_Seccio.CSeccio)
            m_Seccio = Valor
        End Set
    End Property
    ''' <summary>
    ''' Shares m_Formigo with Formigo in the same way.
    ''' </summary>
    Public Property EntrarDinsDeLaColeccioDeFormigo() As ClasseFormigó.CFormigó
        Get
            EntrarDinsDeLaColeccioDeFormigo = m_Formigo
        End Get
        Set(ByVal Valor As ClasseFormigó.CFormigó)
            m_Formigo = Valor
        End Set
    End Property
    ''' <summary>
    ''' q is the section area times the concrete density; for example, an area of 0.5 and a density
    ''' of 25 give q = 12.5. The units follow whatever the section and concrete use.
    ''' </summary>
    Public Function CalcularCarregaLineal() As Double
        Dim Area, DensitatDelFormigo As Double
        Area = Seccio.Area()
        DensitatDelFormigo = Formigo.Densitat
        m_CarregaLineal = Area * DensitatDelFormigo
        CalcularCarregaLineal = m_CarregaLineal
    End Function
    ''' <summary>
    ''' L is the final x minus the initial x. It comes out negative if the coordinates are reversed,
    ''' and 0 for equal coordinates, which makes every moment and reaction 0.
    ''' </summary>
    Public Function CalcularLongitudTram() As Double
        m_LongitudTram = CoordenadaXFinal - CoordenadaXInicial
        CalcularLongitudTram = m_LongitudTram
    End Function

    ''' <summary>
    ''' Moment at the end (Ultim) node: the field keeps the magnitude and the function returns it
    ''' negated. Fixed–fixed uses qL²/12, pinned–fixed qL²/8 and cantilever–fixed qL²/2, while a
    ''' pinned end or a free tip gets 0. For q = 12.5, L = 6 and both ends fixed: 12.5 × 36 / 12 =
    ''' 37.5, returned as −37.5. If no pair matches, no branch assigns and the function returns 0.
    ''' </summary>
    Public Function CalcularMomentEncastamentPerfecteNusDreta() As Double
        CalcularCarregaLineal()
        CalcularLongitudTram()
        ' And evaluates both sides, and the ElseIf order decides when a node has more than one
        ' flag set; for example, Articulat and Encastat both set on the start node take the
        ' earlier, pinned branches.
        If m_PrimerNusArticulat And m_UltimNusArticulat Then
            m_MomentEncastamentPerfecteNusDret = 0
            CalcularMomentEncastamentPerfecteNusDreta = m_MomentEncastamentPerfecteNusDret
        ElseIf m_PrimerNusArticulat And m_UltimNusEncastat Then
            m_MomentEncastamentPerfecteNusDret = m_CarregaLineal * (m_LongitudTram ^ 2) / 8
            CalcularMomentEncastamentPerfecteNusDreta = -m_MomentEncastamentPerfecteNusDret
        ElseIf m_PrimerNusEncastat And m_UltimNusArticulat Then
            m_MomentEncastamentPerfecteNusDret = 0
            CalcularMomentEncastamentPerfecteNusDreta = m_MomentEncastamentPerfecteNusDret
        ElseIf m_PrimerNusEncastat And m_UltimNusEncastat Then
            m_MomentEncastamentPerfecteNusDret = m_CarregaLineal * (m_LongitudTram ^ 2) / 12
            CalcularMomentEncastamentPerfecteNusDreta = -m_MomentEncastamentPerfecteNusDret
        ElseIf m_PrimerNusEncastat And m_UltimNusVoladis Then
            m_MomentEncastamentPerfecteNusDret = 0
            CalcularMomentEncastamentPerfecteNusDreta = m_MomentEncastamentPerfecteNusDret
        ElseIf m_PrimerNusVoladis And m_UltimNusEncastat Then
            m_MomentEncastamentPerfecteNusDret = m_CarregaLineal * (m_LongitudTram ^ 2) / 2
            CalcularMomentEncastamentPerfecteNusDreta = -m_MomentEncastamentPerfecteNusDret
        End If
    End Function
    ''' <summary>
    ''' Counterpart for the start (Primer) node, returned with a positive sign: fixed–pinned gives
    ''' qL²/8, fixed–fixed qL²/12 and fixed–cantilever qL²/2 at the support. With q = 12.5, L = 6, a
    ''' fixed start and a pinned end: 12.5 × 36 / 8 = 56.25.
    ''' </summary>
    Public Function CalcularMomentEncastamentPerfecteNusEsquerra() As Double
        CalcularCarregaLineal()
        CalcularLongitudTram()
        If m_PrimerNusArticulat And m_UltimNusArticulat Then
            m_MomentEncastamentPerfecteNusEsquerra = 0
            CalcularMomentEncastamentPerfecteNusEsquerra = m_MomentEncastamentPerfecteNusEsquerra
        ElseIf m_PrimerNusArticulat And m_UltimNusEncastat Then
            m_MomentEncastamentPerfecteNusEsquerra = 0
            CalcularMomentEncastamentPerfecteNusEsquerra = m_MomentEncastamentPerfecteNusEsquerra
        ElseIf m_PrimerNusEncastat And m_UltimNusArticulat Then
            m_MomentEncastamentPerfecteNusEsquerra = m_CarregaLineal * (m_LongitudTram ^ 2) / 8
            CalcularMomentEncastamentPerfecteNusEsquerra = m_MomentEncastamentPerfecteNusEsquerra
        ElseIf m_PrimerNusEncastat And m_UltimNusEncastat Then
            m_MomentEncastamentPerfecteNusEsquerra = m_CarregaLineal * (m_LongitudTram ^ 2) / 12
            CalcularMomentEncastamentPerfecteNusEsquerra = m_MomentEncastamentPerfecteNusEsquerra
        ElseIf m_PrimerNusEncastat And m_UltimNusVoladis Then
            m_MomentEncastamentPerfecteNusEsquerra = m_CarregaLineal * (m_LongitudTram ^ 2) / 2
            CalcularMomentEncastamentPerfecteNusEsquerra = m_MomentEncastamentPerfecteNusEsquerra
        ElseIf m_PrimerNusVoladis And m_UltimNusEncastat Then
            ' Zero is stored here, so the negation still returns 0.
            m_MomentEncastamentPerfecteNusEsquerra = 0
            CalcularMomentEncastamentPerfecteNusEsquerra = -m_MomentEncastamentPerfecteNusEsquerra
        End If
    End Function
    ''' <summary>
    ''' End-node reaction; in every matched case it adds up with the start-node reaction to the
    ''' whole load qL (0.5 + 0.5, 0.625 + 0.375, 0 + 1). With a pinned start, a fixed end, q = 12.5
    ''' and L = 6: qL = 75, so this gives 0.625 × 75 = 46.875 and the start gets 0.375 × 75 =
    ''' 28.125.
    ''' </summary>
    Public Function CalcularReaccioPerfecteNusDreta() As Double
        CalcularCarregaLineal()
        CalcularLongitudTram()
        If m_PrimerNusArticulat And m_UltimNusArticulat Then
            m_ReaccioPerfecteNusDreta = m_CarregaLineal * m_LongitudTram / 2
            CalcularReaccioPerfecteNusDreta = m_ReaccioPerfecteNusDreta
        ElseIf m_PrimerNusArticulat And m_UltimNusEncastat Then
            m_ReaccioPerfecteNusDreta = m_CarregaLineal * m_LongitudTram * 0.625
            CalcularReaccioPerfecteNusDreta = m_ReaccioPerfecteNusDreta
        ElseIf m_PrimerNusEncastat And m_UltimNusArticulat Then
            m_ReaccioPerfecteNusDreta = m_CarregaLineal * m_LongitudTram * 0.375
            CalcularReaccioPerfecteNusDreta = m_ReaccioPerfecteNusDreta
        ElseIf m_PrimerNusEncastat And m_UltimNusEncastat Then
            m_ReaccioPerfecteNusDreta = m_CarregaLineal * m_LongitudTram / 2
            CalcularReaccioPerfecteNusDreta = m_ReaccioPerfecteNusDreta
        ElseIf m_PrimerNusEncastat And m_UltimNusVoladis Then
            ' The end is a free cantilever tip, so it takes no reaction and the fixed start
            ' carries all of qL.
            m_ReaccioPerfecteNusDreta = 0
            CalcularReaccioPerfecteNusDreta = m_ReaccioPerfecteNusDreta
        ElseIf m_PrimerNusVoladis And m_UltimNusEncastat Then
            m_ReaccioPerfecteNusDreta = m_CarregaLineal * m_LongitudTram
            CalcularReaccioPerfecteNusDreta = m_ReaccioPerfecteNusDreta
        End If
    End Function
    ''' <summary>
    ''' Start-node reaction, with the same flag order as the other methods; the 0.375 and 0.625
    ''' shares are swapped relative to the end node, so the fixed node always takes the larger
    ''' share.
    ''' </summary>
    Public Function CalcularReaccioPerfecteNusEsquerra() As Double
        CalcularCarregaLineal()
        CalcularLongitudTram()
        If m_PrimerNusArticulat And m_UltimNusArticulat Then
            m_ReaccioPerfecteNusEsquerra = (m_CarregaLineal * m_LongitudTram) / 2
            CalcularReaccioPerfecteNusEsquerra = m_ReaccioPerfecteNusEsquerra
        ElseIf m_PrimerNusArticulat And m_UltimNusEncastat Then
            m_ReaccioPerfecteNusEsquerra = m_CarregaLineal * m_LongitudTram * 0.375
            CalcularReaccioPerfecteNusEsquerra = m_ReaccioPerfecteNusEsquerra
        ElseIf m_PrimerNusEncastat And m_UltimNusArticulat Then
            m_ReaccioPerfecteNusEsquerra = m_CarregaLineal * m_LongitudTram * 0.625
            CalcularReaccioPerfecteNusEsquerra = m_ReaccioPerfecteNusEsquerra
        ElseIf m_PrimerNusEncastat And m_UltimNusEncastat Then
            m_ReaccioPerfecteNusEsquerra = m_CarregaLineal * m_LongitudTram / 2
            CalcularReaccioPerfecteNusEsquerra = m_ReaccioPerfecteNusEsquerra
        ElseIf m_PrimerNusEncastat And m_UltimNusVoladis Then
            m_ReaccioPerfecteNusEsquerra = m_CarregaLineal * m_LongitudTram
            CalcularReaccioPerfecteNusEsquerra = m_ReaccioPerfecteNusEsquerra
        ElseIf m_PrimerNusVoladis And m_UltimNusEncastat Then
            ' With a cantilever start, the fixed end carries all of qL, so nothing remains here.
            m_ReaccioPerfecteNusEsquerra = 0
            CalcularReaccioPerfecteNusEsquerra = m_ReaccioPerfecteNusEsquerra
        End If
    End Function
End Class
