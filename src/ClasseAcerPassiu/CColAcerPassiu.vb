' Keeps an ordered, zero-based list of CAcerPassiu records. DefinirMaterial builds a record from
' its arguments and appends it, EsborrarMaterial removes one by position, and the default property
' reads or replaces one by position. All of these share the same positions, so a removal shifts
' every later record down by one.
Imports System.Collections.ObjectModel


Public Class CColAcerPassiu
    Private m_col As New Collection(Of CAcerPassiu)


    Public Sub DefinirMaterial(ByVal NomAcerPassiu As String, ByVal ModulDeformacioLongitudinal As Double, ByVal CoeficientPoisson As Double, ByVal ModulTorcio As Double, ByVal CoeficientTermic As Double, ByVal Densitat As Double, ByVal PesEspecific As Double, ByVal fyk As Double, ByVal fyd As Double, ByVal ftk As Double, ByVal euk As Double, ByVal CoeficientSeguretat As Double)
        Dim obj As New CAcerPassiu

        obj.NomAcerPassiu = NomAcerPassiu

        obj.ModulDeformacio = ModulDeformacioLongitudinal

        obj.CoeficientPoisson = CoeficientPoisson

        obj.ModulTorcio = ModulTorcio

        obj.CoeficientTermic = CoeficientTermic

        obj.Densitat = Densitat

        obj.PesEspecific = PesEspecific

        obj.fyk = fyk

        obj.fyd = fyd

        obj.ftk = ftk

        obj.euk = euk

        obj.CoeficientSeguretat = CoeficientSeguretat

        ' The record goes to the end, so its index equals the count before this call.
        m_col.Add(obj)
    End Sub


    Public Sub EsborrarMaterial(ByVal NumeroMaterialAEsborrar As Long)
        ' CInt throws OverflowException outside the Integer range, and RemoveAt rejects an index
        ' that is negative or not below the count. With 3 records, removing 0 makes the former
        ' record 1 become record 0.
        m_col.RemoveAt(CInt(NumeroMaterialAEsborrar))
    End Sub


    Public Function ComptarNumeroDeMaterials() As Long
        Return m_col.Count
    End Function


    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CAcerPassiu
        Get
            Return m_col(i)
        End Get
        Set(ByVal value As CAcerPassiu)
            m_col(i) = value
        End Set
    End Property
End Class
