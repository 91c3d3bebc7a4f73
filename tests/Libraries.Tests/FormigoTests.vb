Imports Xunit
Imports ClasseFormigó

''' <summary>
''' ClasseFormigó: the time-dependent properties of CFormigó, for an HA-30 concrete (fck = 30e6 Pa,
''' E28 = 30e9 Pa, normal cement s = 0.25), in the units CTendo passes them (Pa, m², m, % RH, days).
''' Expected values are worked independently from the EHE / MC-90 formulas the code follows:
''' βcc(t) = exp(s·(1 - √(28/t))), E(t) = √βcc(t)·E28, fck(t) = βcc(t)·(fck + 8) - 8 (MPa).
''' </summary>
Public Class FormigoTests

    Private Shared Function Formigo() As CFormigó
        Dim Col As New CColFormigó
        Col.DefinirMaterial("HA-30", 30000000000.0, 0.2, 12500000000.0, 0.00001, 2500, 25000, 30000000.0, 38000000.0, 20000000.0, 0.25, 1.5)
        Return Col(0)
    End Function

    ' t = 7 : βcc = e^-0.25 = 0.778801; E = 30e9·e^-0.125 = 26.4749e9; fck = 38·0.778801 - 8 = 21.5944 MPa.
    ' t = 28: βcc = 1, the 28-day values.
    ' t = 90: βcc = e^(0.25·(1 - 0.557773)) = 1.116900; E = 31.7050e9; fck = 34.4422 MPa.
    <Theory>
    <InlineData(7, 26474907077.537865, 21594429.756713387)>
    <InlineData(28, 30000000000.0, 30000000.0)>
    <InlineData(90, 31705041712.150166, 34442186.06536547)>
    Public Sub ModulIResistenciaAUnaEdat(ByVal Edat As Double, ByVal ModulEsperat As Double, ByVal fckEsperada As Double)
        Dim F As CFormigó = Formigo()
        Assert.Equal(ModulEsperat, F.CalcularModulDeDeformacioLongitudinal(Edat, F.CoeficientS, F.ModulEx), 1.0)
        Assert.Equal(fckEsperada, F.CalcularResistenciaCaracteristica(F.fckA28Dies, Edat, F.CoeficientS), 0.001)
    End Sub

    ' Section 0.30 × 0.50 m: Ac = 0.15 m², u = 1.6 m, e = 2·Ac/u = 187.5 mm. RH = 70 %, loaded at
    ' t0 = 7, studied at t = 10000 days. Both formulas take the 28-day strength, fck = 30 MPa.
    ' Creep (EHE 39.8): φHR = 1 + (100 - 70)/(9.9·e^(1/3)) = 1.529443; β(fcm) = 16.8/√38 = 2.725320;
    ' β(t0) = 1/(0.1 + 7^0.2) = 0.634609; βH = 1.5·187.5·(1 + 0.84^18) + 250 = 543.443;
    ' βc = (9993/(543.443 + 9993))^0.3 = 0.984239; φ = 2.603500.
    <Fact>
    Public Sub CoeficientDeFluencia()
        Dim F As CFormigó = Formigo()
        Assert.Equal(2.603499826896253, F.CalcularCoeficientFluencia(F.fckA28Dies, 70, 0.15, 1.6, 7, 10000, F.CoeficientS), 0.000000001)
    End Sub

    ' Shrinkage (EHE 39.7) from t0 = 7 to t = 10000, same section and RH: εs = (570 - 5·30)·1e-6
    ' = 420e-6; βs = √(9993/(0.035·187.5² + 9993)) = 0.943592.
    ' In air βHR = -1.55·(1 - 0.7³) = -1.01835: ε = -403.581e-6. Submerged βHR = 0.25: ε = 99.077e-6.
    <Fact>
    Public Sub DeformacioDeRetraccio()
        Dim F As CFormigó = Formigo()
        Assert.Equal(-0.0004035810361439677, F.CalcularCoeficientRetraccioEstructuresAlAire(F.fckA28Dies, 70, 0.15, 1.6, 7, 10000, F.CoeficientS), 0.000000000001)
        Assert.Equal(0.00009907719255265076, F.CalcularCoeficientRetraccioEstructuresSubmergides(F.fckA28Dies, 70, 0.15, 1.6, 7, 10000, F.CoeficientS), 0.000000000001)
    End Sub
End Class
