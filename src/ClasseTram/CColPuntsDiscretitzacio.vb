Option Strict On
Option Explicit On
Option Infer Off

Imports ClasseTram.CPuntDiscretitzacio
Imports System.Collections.ObjectModel

''' Classe que correspon a la COLECCIÓ de la classe CPuntDiscretitzacio, s'ha d'utilitzar quan 
''' es requereixen col·leccions de dades d'aquest tipus. QUAN S'USI UNA COLECCIÓ DE DADES DE LA 
''' CLASSA CPuntDiscretitzacio ES UTILITZARÀ AQUESTA CLASSE COM A PROCEDIMENT DE COL·LECCIÓ DE 
''' DADES.
Public Class CColPuntsDiscretitzacio

    'Declarar la variable de tipus generic per construir la collection amb una classe
    Private m_col As New Collection(Of CPuntDiscretitzacio)

    ''' <summary>
    ''' Appends at the end, so a point's index is its insertion order. Neither the coordinate order
    ''' nor duplicate coordinates are checked here.
    ''' </summary>
    Public Sub AfegirPunt(ByVal CoordX As Double, ByVal Seleccionat As Boolean)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Importa la classe que descriu l'objecte dins de la coleccio
        'Identificadors de l'objecte dins de la coleccio
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim MiPuntDeDiscretitzacio As New CPuntDiscretitzacio

        'Omplir les propietats de l'objecte de la classe 
        MiPuntDeDiscretitzacio.CoordenadaX = CoordX
        ' The caller's flag is stored as given, so a new point is unselected only when False is
        ' passed.
        MiPuntDeDiscretitzacio.Seleccionat = Seleccionat

        'Instruccio utilitzada per ESCRIURE en la col·leccio
        m_col.Add(MiPuntDeDiscretitzacio)

    End Sub

    ''' Proporciona la propietat per ESBORRAR UN PUNT DE DISCRETITZACIO de la coleccio 
    Public Sub EsborraPunt(ByVal NumeroPuntAEsborrar As Long)

        'Instruccio utilitzada per ESBORRAR en la col·leccio
        m_col.RemoveAt(CInt(NumeroPuntAEsborrar))

    End Sub

    ''' Proporciona la propieat de  RETORNAR EL NOMBRE DE PUNTS de DISCRETITZACIO
    Public Function ComptarNumeroDePunts() As Long

        'Instruccio utilitzada per retornar el total d'elements de la col·leccio
        ComptarNumeroDePunts = m_col.Count()

    End Function

    ''' Proporciona la propietat per LLEGIR I/O ESCRIURE I/O ACTUALITZAR les propietats de la classe 
    ''' CPuntDiscretitzacio dins de la coleccio 
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CPuntDiscretitzacio
        Get
            ' Indexes are zero-based. An index below 0 or at or past ComptarNumeroDePunts throws
            ' ArgumentOutOfRangeException.
            EntrarDinsDelComponentDeLaColeccio = CType(m_col(i), CPuntDiscretitzacio)
        End Get
        Set(ByVal Value As CPuntDiscretitzacio)
            ' This replaces an existing slot and cannot append. The index must already be in
            ' range, or the call throws as the getter does.
            m_col(i) = Value
        End Set
    End Property

End Class

''' Classe que correspon a la COLECCIÓ de la classe CTram, s'ha d'utilitzar quan es 
''' requereixen col·leccions de trams. QUAN S'USI UNA COLECCIÓ DE DADES DE LA CLASSA CTram ES UTILITZARÀ 
''' AQUESTA CLASSE COM A PROCEDIMENT DE COL·LECCIÓ DE DADES.
Public Class CColTram

    'Declarar la variable de tipus generic per construir la collection amb una classe
    Private m_col As New Collection(Of CTram)

    ''' Proporciona la propietat de Afegir en la col·leccio un objecte tram passant les dades
    ''' corresponents al constructor de la classe CTram
    Public Sub AfegirTram(ByVal Denominacio As Integer, _
                          ByVal Longitud As Double, _
                          ByVal Material As ClasseFormigó.CFormigó, _
                          ByVal Seccio As Clase_Seccio.CSeccio, _
                          ByVal NusDret As ClasseNus.CNus, _
                          ByVal NusEsquerra As ClasseNus.CNus, _
                          ByVal PesPropi As Double, _
                          ByVal SobreCarregaUs As Double, _
                          ByVal NumeroPuntsPerDiscretitzar As Long)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Importa la classe que descriu l'objecte dins de la coleccio
        'Identificadors de l'objecte dins de la coleccio
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        Dim MiTram As New CTram

        'Omplir les propietats de l'objecte de la classe 
        MiTram.Denominacio = Denominacio
        ' These are plain property assignments. No point is created until DiscretitzarTram or
        ' DiscretitzarTramEnElCasQueSiguiElDarrer runs.
        MiTram.Longitud = Longitud
        MiTram.Material = Material
        MiTram.Seccio = Seccio
        ' The parameter order is NusDret and then NusEsquerra, so callers must pass the right node
        ' first.
        MiTram.NusDret = NusDret
        MiTram.NusEsquerra = NusEsquerra
        MiTram.PesPropi = PesPropi
        MiTram.SobreCarregaUs = SobreCarregaUs

        ' This value is used as the number of intervals, not points. A span yields this many
        ' points, or one more if it is the last span.
        MiTram.NombrePuntsPerDiscretitzar = NumeroPuntsPerDiscretitzar

        'Instruccio utilitzada per ESCRIURE en la col·leccio
        m_col.Add(MiTram)

    End Sub

    ''' Proporciona la propietat de Esborrar un tram indicant el numero de tram 
    ''' que s'ha de borrar
    Public Sub EsborrarTram(ByVal NumeroTramAEsborrar As Long)

        'Instruccio utilitzada per ESBORRAR en la col·leccio
        m_col.RemoveAt(CInt(NumeroTramAEsborrar))

    End Sub

    ''' Proporciona la propietat que serveix per controlar si un tram es o no el darrer 
    ''' tram de la construccio
    Public Function EsDarrerTram(ByVal NumeroTram As Integer) As Boolean

        ' Spans are numbered from zero, so the last one is Count - 1. With an empty collection
        ' only -1 matches.
        Dim NumeroDeTrams As Integer = CInt(ComptarNumeroDeTrams())

        Select Case NumeroTram
            Case NumeroDeTrams - 1
                EsDarrerTram = True
            Case Else
                EsDarrerTram = False
        End Select

    End Function

    ''' Proporciona la propietat que serveix per controlar si un tram es o no el primer
    ''' tram de la construccio
    Public Function EsPrimerTram(ByVal NumeroTram As Integer) As Boolean

        Dim NumeroDeTrams As Integer = CInt(ComptarNumeroDeTrams())

        ' Index 0 counts as the first span whatever the count, even when the collection is empty.
        Select Case NumeroTram
            Case 0
                EsPrimerTram = True
            Case Else
                EsPrimerTram = False
        End Select

    End Function

    ''' Proporciona la propietat que serveix per retornar el nombre de trams total 
    Public Function ComptarNumeroDeTrams() As Long

        'Instruccio utilitzada per retornar el total d'elements de la col·leccio
        ComptarNumeroDeTrams = m_col.Count()

    End Function

    ''' Proporciona la propietat que serveix per accedir a les propietats dels trams dels que
    ''' disposa la col·leccio
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CTram
        Get
            ' The index is zero-based. An out-of-range index throws ArgumentOutOfRangeException.
            EntrarDinsDelComponentDeLaColeccio = CType(m_col(i), CTram)
        End Get
        Set(ByVal Value As CTram)
            ' This replaces the span at an existing index. It does not append.
            m_col(i) = Value
        End Set
    End Property

End Class
