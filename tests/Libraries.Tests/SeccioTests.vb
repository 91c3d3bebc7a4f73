Imports Xunit
Imports Clase_Seccio

''' <summary>
''' Clase_Seccio: the six section types, added through CColSeccio's Afegir* methods with the arguments in
''' the order FrmSeccions passes them (cm). Expected values are worked by hand from the parts of
''' each shape: A = Σ b·h, c = Σ b·h·y / A (depth below the top edge),
''' Iy = Σ (b·h³/12 + b·h·(y - c)²) about the horizontal axis, Iz = Σ h·b³/12.
''' </summary>
Public Class SeccioTests

    Private Shared Function Seccions() As CColSeccio
        Dim Col As New CColSeccio
        ' Rectangle 30 wide, 50 high.
        Col.AfegirSeccioQuadrada("R", 30, 50)
        ' T: width 60, height 50, flange 10, web 20.
        Col.AfegirSeccioEnTe("T", 60, 50, 10, 20)
        ' T with haunch: width 60, height 50, top flange 10, haunch 5 high ("Espessor Ala Inf."),
        ' web 20, haunch overhang 10 each side ("Vol Ala Inferior"), so the haunch is 40 wide.
        Col.AfegirSeccioEnTeAmbCartela("TC", 60, 50, 10, 5, 20, 10)
        ' I: top width 60, height 80, top overhang 20, bottom overhang 15, top flange 10,
        ' bottom flange 12, web 20, bottom width 50 (= 20 + 2·15).
        Col.AfegirSeccioEnI("I", 60, 80, 20, 15, 10, 12, 20, 50)
        Col.AfegirSeccioCircular("C", 40)
        ' Generic: centroid, Iy, Iz, area, perimeter, in the order AfegirSeccioGenerica declares.
        Col.AfegirSeccioGenerica("G", 35, 900000, 400000, 2500, 260)
        Return Col
    End Function

    ' Hand values:
    ' R : A = 1500; P = 160; c = 25; Iy = 30·50³/12 = 312500; Iz = 50·30³/12 = 112500.
    ' T : flange 60×10 at 5, web 20×40 at 30. A = 1400; c = 27000/1400 = 19.2857;
    '     Iy = 5000 + 600·14.2857² + 106666.67 + 800·10.7143² = 325952.38;
    '     Iz = 10·60³/12 + 40·20³/12 = 206666.67; P = 60+20+40+80+20 = 220.
    ' TC: flange 60×10 at 5, haunch 40×5 at 12.5, web 20×35 at 32.5. A = 1500; c = 18.8333;
    '     Iy = 330458.33; Iz = 180000 + 5·40³/12 + 35·20³/12 = 230000;
    '     P = 60+20+20+10+20+70+20 = 220.
    ' I : top 60×10 at 5, web 20×58 at 39, bottom 50×12 at 74. A = 2360; c = 39.2542;
    '     Iy = 1765834.12; Iz = 10·60³/12 + 58·20³/12 + 12·50³/12 = 343666.67;
    '     P = 60+20+40+116+30+24+50 = 340.
    ' C : D = 40. A = π·40²/4; P = 40π; c = 20; Iy = Iz = π·40⁴/64.
    ' G : the values given.
    <Theory>
    <InlineData(0, 1500.0, 160.0, 25.0, 312500.0, 112500.0)>
    <InlineData(1, 1400.0, 220.0, 19.285714285714285, 325952.38095238095, 206666.66666666666)>
    <InlineData(2, 1500.0, 220.0, 18.833333333333332, 330458.33333333334, 230000.0)>
    <InlineData(3, 2360.0, 340.0, 39.254237288135593, 1765834.1242937853, 343666.66666666666)>
    <InlineData(4, 1256.6370614359173, 125.66370614359172, 20.0, 125663.70614359173, 125663.70614359173)>
    <InlineData(5, 2500.0, 260.0, 35.0, 900000.0, 400000.0)>
    Public Sub GeometriaDeCadaTipusDeSeccio(ByVal Index As Integer, ByVal Area As Double, ByVal Perimetre As Double, _
                                            ByVal Cdg As Double, ByVal InerciaY As Double, ByVal InerciaZ As Double)
        Dim Seccio As CSeccio = Seccions()(Index)
        Assert.Equal(Area, Seccio.Area(), Area * 0.000000001)
        Assert.Equal(Perimetre, Seccio.Perimetre(), Perimetre * 0.000000001)
        Assert.Equal(Cdg, Seccio.CentreDeGravetatZ(), Cdg * 0.000000001)
        Assert.Equal(InerciaY, Seccio.InerciaY(), InerciaY * 0.000000001)
        Assert.Equal(InerciaZ, Seccio.InerciaZ(), InerciaZ * 0.000000001)
    End Sub
End Class
