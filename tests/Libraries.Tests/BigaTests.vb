Imports Xunit
Imports ClasseBiga

''' <summary>
''' ClasseBiga: CBiga on the configuration it solves, cantilevers at both ends: cantilever a1 – span L
''' fixed into both joints – cantilever a2, built as ClasseBiga's MdlPrincipal builds its beam. CTram
''' takes the load per metre as Seccio.Area × Formigo.Densitat: a 0.30 × 0.60 m rectangle
''' (A = 0.18 m²) with Densitat 25 gives w = 4.5. Moments are sagging-positive.
''' The beam is statically determinate: M = -w·s²/2 at a distance s from a free end; in the span,
''' with support moments M1 = -w·a1²/2 and M2 = -w·a2²/2,
''' M(x) = M1 + V·x - w·x²/2 with V = w·L/2 + (M2 - M1)/L (x from the left support).
''' </summary>
Public Class BigaTests

    ' a1 = a2 = 2, L = 8 : M1 = M2 = -9, mid-span 4.5·64/8 - 9 = 27, cantilever at s = 1: -2.25.
    ' a1 = 2, a2 = 3     : M1 = -9, M2 = -20.25, mid-span 36 - 4.5·(4 + 9)/4 = 21.375,
    '                      right cantilever at s = 1.5: -5.0625.
    ' a1 = 3, a2 = 2     : M1 = -20.25, M2 = -9, V = 18 + 11.25/8 = 19.40625,
    '                      at x = 2 (X = 5): -20.25 + 38.8125 - 9 = 9.5625.
    <Theory>
    <InlineData(2.0, 8.0, 2.0, 1.0, -2.25)>
    <InlineData(2.0, 8.0, 2.0, 2.0, -9.0)>
    <InlineData(2.0, 8.0, 2.0, 6.0, 27.0)>
    <InlineData(2.0, 8.0, 2.0, 10.0, -9.0)>
    <InlineData(2.0, 8.0, 3.0, 6.0, 21.375)>
    <InlineData(2.0, 8.0, 3.0, 11.5, -5.0625)>
    <InlineData(3.0, 8.0, 2.0, 5.0, 9.5625)>
    Public Sub MomentsAmbVoladissosAlsDosExtrems(ByVal a1 As Double, ByVal L As Double, ByVal a2 As Double, _
                                                 ByVal X As Double, ByVal MomentEsperat As Double)
        Dim ColFormigo As New ClasseFormigó.CColFormigó
        Dim ColSeccio As New Clase_Seccio.CColSeccio
        ColFormigo.DefinirMaterial("HA-25", 27000000.0, 0.2, 0, 0, 25, 25, 25000000.0, 33000000.0, 16670000.0, 0.25, 1.5)
        ColSeccio.AfegirSeccioQuadrada("R", 0.3, 0.6)
        Dim Biga As New CBiga
        With Biga.EntrarDinsDeLaColeccioDeTrams
            .AfegirTram(0, a1, False, False, True, False, True, False, ColSeccio(0), ColFormigo(0))
            .AfegirTram(a1, a1 + L, False, True, False, False, True, False, ColSeccio(0), ColFormigo(0))
            .AfegirTram(a1 + L, a1 + L + a2, False, True, False, False, False, True, ColSeccio(0), ColFormigo(0))
        End With
        Assert.Equal(MomentEsperat, Biga.CalcularMomentEnQualsevolPuntDeLaBiga(X), 0.000000001)
    End Sub

    ' Overhang 1, spans 6, 5, 6, 6, overhang 1 (joints 0 1 7 12 18 24 25): the three-moment equation
    ' with M = -w/2 = -2.25 at joints 1 and 24 gives the interior support moments below. This beam
    ' passes through every block that fills the end-moment rows of the interior spans.
    <Theory>
    <InlineData(7.0, -14.694982394366196)>
    <InlineData(12.0, -9.367077464788732)>
    <InlineData(18.0, -17.34573063380282)>
    <InlineData(24.0, -2.25)>
    Public Sub MomentsDeQuatreTramsEntreVoladissos(ByVal X As Double, ByVal MomentEsperat As Double)
        Dim ColFormigo As New ClasseFormigó.CColFormigó
        Dim ColSeccio As New Clase_Seccio.CColSeccio
        ColFormigo.DefinirMaterial("HA-25", 27000000.0, 0.2, 0, 0, 25, 25, 25000000.0, 33000000.0, 16670000.0, 0.25, 1.5)
        ColSeccio.AfegirSeccioQuadrada("R", 0.3, 0.6)
        Dim Nusos() As Double = {0, 1, 7, 12, 18, 24, 25}
        Dim Biga As New CBiga
        For i As Integer = 0 To Nusos.Length - 2
            Biga.EntrarDinsDeLaColeccioDeTrams.AfegirTram(Nusos(i), Nusos(i + 1), False, i > 0, i = 0, False, i < Nusos.Length - 2, i = Nusos.Length - 2, ColSeccio(0), ColFormigo(0))
        Next
        Assert.Equal(MomentEsperat, Biga.CalcularMomentEnQualsevolPuntDeLaBiga(X), 0.000001)
    End Sub
End Class
