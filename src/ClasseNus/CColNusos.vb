Imports System.Collections.ObjectModel


''' <summary>
''' The beam's nodes in insertion order, zero-based. Node i is the left end of span i and node
''' i + 1 its right end, so a beam of n spans needs n + 1 nodes.
''' </summary>
Public Class CColNusos
    Private m_col As New Collection(Of CNus)


    ''' <summary>
    ''' Every node is stored as AfegirNusAmbPilarInferiorISuperior stores it; the pillar fields a
    ''' node type does not use stay at Nothing or zero.
    ''' </summary>
    Public Sub AfegirNusLliure(ByVal Nus As Integer, ByVal Tipus As String)
        AfegirNusAmbPilarInferiorISuperior(Nus, Tipus, Nothing, Nothing, 0, Nothing, 0)
    End Sub


    Public Sub AfegirNusArticulat(ByVal Nus As Integer, ByVal Tipus As String)
        AfegirNusAmbPilarInferiorISuperior(Nus, Tipus, Nothing, Nothing, 0, Nothing, 0)
    End Sub


    Public Sub AfegirNusEncastat(ByVal Nus As Integer, ByVal Tipus As String)
        AfegirNusAmbPilarInferiorISuperior(Nus, Tipus, Nothing, Nothing, 0, Nothing, 0)
    End Sub


    Public Sub AfegirNusAmbPilarInferior(ByVal Nus As Integer, ByVal Tipus As String, ByVal Material As ClasseFormigó.CFormigó, ByVal SeccioPilarInferior As Clase_Seccio.CSeccio, ByVal LongitudPilarInferior As Double)
        AfegirNusAmbPilarInferiorISuperior(Nus, Tipus, Material, SeccioPilarInferior, LongitudPilarInferior, Nothing, 0)
    End Sub


    Public Sub AfegirNusAmbPilarInferiorISuperior(ByVal Nus As Integer, ByVal Tipus As String, ByVal Material As ClasseFormigó.CFormigó, ByVal SeccioPilarInferior As Clase_Seccio.CSeccio, ByVal LongitudPilarInferior As Double, ByVal SeccioPilarSuperior As Clase_Seccio.CSeccio, ByVal LongitudPilarSuperior As Double)
        Dim obj As New CNus

        obj.Nus = Nus

        obj.Tipus = Tipus

        obj.Material = Material

        obj.SeccioPilarInferior = SeccioPilarInferior

        obj.LongitudPilarInferior = LongitudPilarInferior

        obj.SeccioPilarSuperior = SeccioPilarSuperior

        obj.LongitudPilarSuperior = LongitudPilarSuperior

        m_col.Add(obj)
    End Sub


    Public Function ComptarNumeroDeNusos() As Long
        Return m_col.Count
    End Function


    ''' <summary>
    ''' Zero-based; the setter stores the given object itself in place of the old entry.
    ''' </summary>
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CNus
        Get
            Return m_col(i)
        End Get
        Set(ByVal value As CNus)
            m_col(i) = value
        End Set
    End Property
End Class
