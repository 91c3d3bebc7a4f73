Imports Xunit
Imports ClasseTendo

''' <summary>
''' ClasseTendo: CTendo driven as POSTit drives it. Two spans of 10 m, both a 30 × 60 cm rectangle of HA-30,
''' nodes from CColNusos and spans from CColTram as FrmPrincipal builds them, the tendon points
''' that AfegirPuntsInicials lays out (depth below the top face: half depth at the ends, 0.05
''' cover at mid-span and over the inner support), moved to beam X and copied into the CTendo as
''' DibuixarTraçatDelsTendons does, with POSTit's defaults: μ = 0.2, k = 0.002 /m, P0 = 1e6 N from
''' the left, wedge slip 0.006 m, Ap = 0.001 m², Simpson 20, precision 0.001. The grid count, a
''' program option, is 41 so that the grid (every 0.5 m) holds the inflexion joins too.
''' Ep = 1.95e11 Pa and relaxation 0.03 are what FrmDadesTendo takes from the active steel.
''' Every segment runs between points of zero slope, so its two parabolas reach the slope
''' 2·Δz/L at the join: 0.1, 0.2, 0.2 and 0.1 in the four segments.
''' </summary>
Public Class TendoTests

    Private Const P0 As Double = 1000000.0
    Private Const Ep As Double = 195000000000.0
    Private Const Ap As Double = 0.001

    Private Shared Function Tendo(ByVal Trams As ClasseTram.CColTram, Optional ByVal Desplaçament As Double = 0) As CTendo
        Dim Formigons As New ClasseFormigó.CColFormigó
        Formigons.DefinirMaterial("HA-30", 30000000000.0, 0.2, 0, 0.00001, 2500, 25000, 30000000.0, 38000000.0, 20000000.0, 0.25, 1.5)
        Dim Seccions As New Clase_Seccio.CColSeccio
        Seccions.AfegirSeccioQuadrada("R", 30, 60)
        Dim Nusos As New ClasseNus.CColNusos
        Nusos.AfegirNusArticulat(1, "Articulat")
        Nusos.AfegirNusArticulat(2, "Articulat")
        Nusos.AfegirNusArticulat(3, "Articulat")
        Trams.AfegirTram(1, 10, Formigons(0), Seccions(0), Nusos(0), Nusos(1), 0, 0, 20)
        Trams.AfegirTram(2, 10, Formigons(0), Seccions(0), Nusos(1), Nusos(2), 0, 0, 20)

        Dim Punts As New ClassePuntDinsTram.CColPuntDinsTram
        Punts.AfegirPunt(0, 0, 0.3, 0, 0.1, Trams(0))
        Punts.AfegirPunt(5, 0, 0.55, 0, 0.9, Trams(0))
        Punts.AfegirPunt(0, 0, 0.05, 0, 0.1, Trams(1))
        Punts.AfegirPunt(5, 0, 0.55, 0, 0.9, Trams(1))
        Punts.AfegirPunt(10, 0, 0.3, 0, 0.0, Trams(1))

        Dim T As New CTendo
        For i As Integer = 0 To CInt(Punts.ComptarNumeroDePunts) - 1
            ' Beam X = lengths of the spans before the point's span (Denominacio is one-based)
            ' plus its X in the span, as OmplirDataGridView2 fills column 5.
            Dim X As Double = Punts(i).CoordenadaX + Desplaçament
            For m As Integer = 0 To Punts(i).Tram.Denominacio - 2
                X = X + Trams(m).Longitud
            Next
            T.EntrarDinsDeLaColeccioDePunts.AfegirPunt(X, 0, Punts(i).CoordenadaZ, Punts(i).Pendent, Punts(i).DistanciaPuntInflexio)
        Next
        T.NombreDePuntsEnQueEsDiscretitzaElTendo = 41
        T.CoeficientDeFriccioEnCorba = 0.2
        T.CoeficientDeFriccioParasitEnRecta = 0.002
        T.ForçaPosttesatInicial = P0
        T.NumeroDePartsADividirPerFerSimpson = 20
        T.PenetracioDeCuñaSegonsFabricant = 0.006
        T.SeccioArmaduraActiva = Ap
        T.ModulElasticitatDeLaArmaduraActiva = Ep
        T.PrecisioIntegral = 0.001
        T.TesatCostatEsquerra = True
        T.TesatDesDeUnSolCostat = True
        Return T
    End Function

    Private Shared Function Fila(ByVal Matriu(,) As Double, ByVal X As Double) As Integer
        For i As Integer = 0 To UBound(Matriu)
            If Matriu(i, 0) = X Then Return i
        Next
        Throw New InvalidOperationException("X " & X & " is not in the grid")
    End Function

    ' Hand: α = Σ 2·atan(slope at the join) over the segments passed; the tendon length is the
    ' projected length plus L·s²/6 per segment (mean of z'²/2 with z' linear 0 → s → 0):
    ' x = 5 : α = 0.19934, s = 5.00833  → exp(-0.04988) = 0.95134
    ' x = 10: α = 0.59413, s = 10.04167 → exp(-0.13891) = 0.87031
    ' x = 15: α = 0.98892, s = 15.075   → exp(-0.22793) = 0.79618
    ' x = 20: α = 1.18826, s = 20.08333 → exp(-0.27782) = 0.75744
    <Fact>
    Public Sub CoeficientDeFregamentAlsPuntsDelTraçat()
        Dim T As CTendo = Tendo(New ClasseTram.CColTram)
        Dim Coeficients(,) As Double = Nothing
        T.CalcularCoeficientPerduesPerFregament(Coeficients)

        Dim Pendents() As Double = {0.1, 0.2, 0.2, 0.1}
        Dim Alfa, Longitud As Double
        For Segment As Integer = 0 To 3
            Alfa = Alfa + 2 * Math.Atan(Pendents(Segment))
            Longitud = Longitud + 5 * (1 + Pendents(Segment) ^ 2 / 6)
            Dim X As Double = 5 * (Segment + 1)
            Assert.Equal(Math.Exp(-(0.2 * Alfa + 0.002 * Longitud)), Coeficients(Fila(Coeficients, X), 1), 0.00001)
        Next
        Assert.Equal(1.0, Coeficients(0, 1))
    End Sub

    ' The slip length xf is where 2·∫0..xf (P(x) - P(xf)) dx = slip·Ap·Ep = 1.17e6 N·m; with
    ' this tendon it falls just before the inner support (about 9.76 m).
    <Fact>
    Public Sub PenetracioDeCunyaDesDeLEsquerra()
        Dim T As CTendo = Tendo(New ClasseTram.CColTram)
        Dim Coeficients(,) As Double = Nothing, Fregament(,) As Double = Nothing, Penetracio(,) As Double = Nothing
        T.CalcularCoeficientPerduesPerFregament(Coeficients)
        T.CalcularForcesRemanentsDespresDelFregament(Fregament)
        T.CalcularForcesRemanentsTotalsDespresDelFregament(0.001, 20, Penetracio)

        Dim i As Integer = 0
        Do While Math.Abs(Penetracio(i, 1) - T.InterpolacioDeLesForcesRemanents(Penetracio(i, 0))) > 0.01
            Assert.True(Penetracio(i, 1) < T.InterpolacioDeLesForcesRemanents(Penetracio(i, 0)))
            i = i + 1
        Loop
        Dim Xf As Double = Penetracio(i, 0)
        Dim Pxf As Double = Penetracio(i, 1)
        Assert.InRange(Xf, 9.5, 10.0)
        ' Mirror of the friction curve about P(xf): the anchor keeps 2·P(xf) - P0, below P0.
        Assert.True(Penetracio(0, 1) < P0)
        Assert.Equal(2 * Pxf - P0, Penetracio(0, 1), 0.01)
        For j As Integer = i To UBound(Penetracio)
            Assert.Equal(T.InterpolacioDeLesForcesRemanents(Penetracio(j, 0)), Penetracio(j, 1), 0.01)
        Next

        Dim Area As Double = 0
        Dim Pas As Double = Xf / 1000
        For k As Integer = 0 To 999
            Area = Area + Pas * (T.InterpolacioDeLesForcesRemanents(k * Pas) + T.InterpolacioDeLesForcesRemanents((k + 1) * Pas)) / 2 - Pas * Pxf
        Next
        Assert.Equal(0.006 * Ap * Ep, 2 * Area, 0.006 * Ap * Ep * 0.01)
    End Sub

    ' The same tendon laid out from X = -3 keeps the slip length and forces of the one from X = 0,
    ' each row 3 m further left.
    <Fact>
    Public Sub PenetracioDeCunyaAmbXInicialNegativa()
        Dim Penetracio(,) As Double = Nothing, PenetracioDesplaçada(,) As Double = Nothing
        Tendo(New ClasseTram.CColTram).CalcularForcesRemanentsTotalsDespresDelFregament(0.001, 20, Penetracio)
        Tendo(New ClasseTram.CColTram, -3).CalcularForcesRemanentsTotalsDespresDelFregament(0.001, 20, PenetracioDesplaçada)

        Assert.Equal(UBound(Penetracio), UBound(PenetracioDesplaçada))
        For i As Integer = 0 To UBound(Penetracio)
            Assert.Equal(Penetracio(i, 0) - 3, PenetracioDesplaçada(i, 0), 0.000001)
            Assert.Equal(Penetracio(i, 1), PenetracioDesplaçada(i, 1), 0.01)
        Next
    End Sub

    ' Hand check at x = 5 (e = 0.55 - 0.30 = 0.25 m; A = 0.18 m², I = 0.3·0.6³/12 = 0.0054 m⁴,
    ' u = 1.8 m), t0 = 28, t = 36500 days, HR 80 %, s = 0.25, POSTit's defaults σc = 0.15·fck and χ = 1.
    ' EHE by hand, with the 28-day fck = 30 MPa: e = 2A/u = 200 mm,
    ' φ = βH·β(fcm)·β(t0)·βc = 1.3454·2.7253·0.48845·0.99436 = 1.7809,
    ' εcs = -1.55·(1 - 0.8³)·(570 - 5·30)e-6·√(36472/(0.035·200² + 36472)) = -3.1176e-4,
    ' Ec(t) = 3e10·e^(0.125·(1 - √(28/t))) = 3.3877e10, n = 5.7561.
    ' ΔP = -(n·φ·σc + Ep·|εcs| + 0.8·0.03·P/Ap)·Ap / (1 + n·Ap/A·(1 + A·e²/I)·(1 + φ))
    '    = about -126.70 MPa · 0.001 / 1.2742 ≈ -99.4 kN at P ≈ 824 kN.
    <Fact>
    Public Sub ForcesFinalsAmbPerduesDiferides()
        Dim Trams As New ClasseTram.CColTram
        Dim T As CTendo = Tendo(Trams)
        Dim Coeficients(,) As Double = Nothing, Fregament(,) As Double = Nothing, Penetracio(,) As Double = Nothing, Finals(,) As Double = Nothing
        T.CalcularCoeficientPerduesPerFregament(Coeficients)
        T.CalcularForcesRemanentsDespresDelFregament(Fregament)
        T.CalcularForcesRemanentsTotalsDespresDelFregament(0.001, 20, Penetracio)
        T.CalcularLastForces(Finals, Trams, Ep, 0.15, 28, 28, 36500, Ap, 0.03, 1, 80)

        Assert.Equal(UBound(Penetracio), UBound(Finals))
        For i As Integer = 0 To UBound(Finals)
            Assert.Equal(Penetracio(i, 0), Finals(i, 0))
            Assert.True(Finals(i, 1) < Penetracio(i, 1) - 50000)
        Next

        Dim Fila5 As Integer = Fila(Finals, 5)
        Dim P As Double = Penetracio(Fila5, 1)
        Dim n As Double = Ep / 33877000000.0
        Dim Phi As Double = 1.7809
        Dim Numerador As Double = n * Phi * 0.15 * 30000000.0 + Ep * 0.00031176 + 0.8 * 0.03 * P / Ap
        Dim Denominador As Double = 1 + n * Ap / 0.18 * (1 + 0.18 * 0.25 ^ 2 / 0.0054) * (1 + Phi)
        Assert.Equal(-Numerador * Ap / Denominador, Finals(Fila5, 1) - P, 90.0)
    End Sub
End Class
