Imports Xunit
Imports POSTit

''' <summary>
''' Calculation (FrmEspera.CalcularTot, the module's Calcular* routines in its order) and the results
''' window. Two spans of 8 m and 12 m, a 30 × 60 cm rectangle of HA-30, the five points that
''' AfegirPuntsInicials lays out for them (x 0, 4, 8, 14, 20; depth 0.30, 0.55, 0.05, 0.55, 0.30),
''' copied into m_Tendo as DibuixarTraçatDelsTendons does, with the module's defaults (μ 0.2,
''' k 0.002 /m, P0 = 1e6 N from the left, slip 6 mm, Ap = 0.001 m², ages 28 / 28 / 36500) and the
''' steel Y 1860 S7 (Ep = 1.9e11 Pa, ρ80 = 5.5 %) taken as FrmDadesTendo takes it.
''' </summary>
Public Class CalculTests

    Private Const P0 As Double = 1000000.0

    Public Sub New()
        Dim Formigons As New ClasseFormigó.CColFormigó
        Formigons.DefinirMaterial("HA-30", 30000000000.0, 0.2, 0, 0.00001, 2500, 25000, 30000000.0, 38000000.0, 20000000.0, 0.25, 1.5)
        Dim Seccions As New Clase_Seccio.CColSeccio
        Seccions.AfegirSeccioQuadrada("R", 30, 60)
        Nusos = New ClasseNus.CColNusos
        For Nu As Integer = 1 To 3
            Nusos.AfegirNusArticulat(Nu, "Articulat")
        Next
        Trams = New ClasseTram.CColTram
        Trams.AfegirTram(1, 8, Formigons(0), Seccions(0), Nusos(0), Nusos(1), 0, 0, 20)
        Trams.AfegirTram(2, 12, Formigons(0), Seccions(0), Nusos(1), Nusos(2), 0, 0, 20)
        ClasseAcerActiu = New ClasseAcer.CColAcer
        ClasseAcerActiu.DefinirMaterial("Y 1860 S7", 190000000000.0, 0.3, 73077000000.0, 0.000012, 7850, 78500, 1860000000.0, 0.035, 5.5, 1.15)
        m_AcerConcret = 0
        m_ModulElasticitatDeLaArmaduraActiva = ClasseAcerActiu(0).ModulDeformacio
        m_CoeficientRelaxacioAcer = ClasseAcerActiu(0).Delta80 / 100

        m_Tendo = New ClasseTendo.CTendo
        Dim Punts(,) As Double = {{0, 0.3, 0.1}, {4, 0.55, 0.9}, {8, 0.05, 0.1}, {14, 0.55, 0.9}, {20, 0.3, 0}}
        For i As Integer = 0 To 4
            m_Tendo.EntrarDinsDeLaColeccioDePunts.AfegirPunt(Punts(i, 0), 0, Punts(i, 1), 0, Punts(i, 2))
        Next
        m_Tendo.NombreDePuntsEnQueEsDiscretitzaElTendo = m_NombreDePuntsEnQueEsDiscretitzaElTendoPerDibuixar
        m_Tendo.CoeficientDeFriccioEnCorba = m_CoeficientDeFriccioEnCorba
        m_Tendo.CoeficientDeFriccioParasitEnRecta = m_CoeficientDeFriccioParasitEnRecta
        m_Tendo.ForçaPosttesatInicial = m_ForçaPosttesatInicialCostatEsquerra
        m_Tendo.NumeroDePartsADividirPerFerSimpson = m_NumeroDePartsADividirPerFerSimpson
        m_Tendo.PenetracioDeCuñaSegonsFabricant = m_PenetracioDeCuñaSegonsFabricant
        m_Tendo.SeccioArmaduraActiva = m_SeccioArmaduraActiva
        m_Tendo.ModulElasticitatDeLaArmaduraActiva = m_ModulElasticitatDeLaArmaduraActiva
        m_Tendo.PrecisioIntegral = m_PrecisioIntegral
        m_Tendo.TesatCostatEsquerra = True
        m_Tendo.TesatDesDeUnSolCostat = True

        Using Espera As New FrmEspera
            Espera.CalcularTot()
        End Using
    End Sub

    Private Shared Function Fila(ByVal Matriu(,) As Double, ByVal X As Double) As Integer
        For i As Integer = 0 To UBound(Matriu)
            If Matriu(i, 0) = X Then Return i
        Next
        Throw New InvalidOperationException("X " & X & " is not in the results")
    End Function

    ''' <summary>Value of a piecewise-linear result column at X (rows in increasing X).</summary>
    Private Shared Function Valor(ByVal Matriu(,) As Double, ByVal X As Double) As Double
        For i As Integer = 0 To UBound(Matriu) - 1
            If X <= Matriu(i + 1, 0) AndAlso Matriu(i + 1, 0) > Matriu(i, 0) Then
                Return Matriu(i, 1) + (Matriu(i + 1, 1) - Matriu(i, 1)) * (X - Matriu(i, 0)) / (Matriu(i + 1, 0) - Matriu(i, 0))
            End If
        Next
        Return Matriu(UBound(Matriu), 1)
    End Function

    ' Each segment runs between points of zero slope, so its slope peaks at 2·Δz/L at the join:
    ' 0.125, 0.25, 1/6 and 1/12. Up to x: α = Σ 2·atan(peak), length = Σ L·(1 + peak²/6).
    ' Losses (chart 1) and forces after friction (chart 5) both follow exp(-(μ·α + k·x)).
    <Fact>
    Public Sub PerduesPerFregamentAlsPunts()
        Dim Longituds() As Double = {4, 4, 6, 6}
        Dim Pendents() As Double = {0.125, 0.25, 1 / 6, 1 / 12}
        Dim Alfa, Longitud, X As Double
        For Segment As Integer = 0 To 3
            Alfa = Alfa + 2 * Math.Atan(Pendents(Segment))
            Longitud = Longitud + Longituds(Segment) * (1 + Pendents(Segment) ^ 2 / 6)
            X = X + Longituds(Segment)
            Dim Coeficient As Double = Math.Exp(-(0.2 * Alfa + 0.002 * Longitud))
            Assert.Equal(P0 * (1 - Coeficient), MatriuPerduesFregament(Fila(MatriuPerduesFregament, X), 1), 5.0)
            Assert.Equal(P0 * Coeficient, MatriuForcesRemanentsDespresFregament(Fila(MatriuForcesRemanentsDespresFregament, X), 1), 5.0)
        Next
        Assert.Equal(0.0, MatriuPerduesFregament(0, 1))
    End Sub

    ' The slip length xf is solved here apart, on the friction curve of the results:
    ' 2·∫0..xf (P(x) - P(xf)) dx = slip·Ap·Ep = 1.14e6 N·m (xf ≈ 7.84 m). At the anchor the force
    ' is then the friction curve mirrored about P(xf): 2·P(xf) - P0 ≈ 733 kN.
    <Fact>
    Public Sub ForcaALAnclatgeDespresDeLaPenetracio()
        Dim Fregament(UBound(MatriuPerduesFregament), 1) As Double
        For i As Integer = 0 To UBound(Fregament)
            Fregament(i, 0) = MatriuPerduesFregament(i, 0)
            Fregament(i, 1) = P0 - MatriuPerduesFregament(i, 1)
        Next
        Dim Baix As Double = 0, Dalt As Double = 20, Xf As Double
        For Iteracio As Integer = 1 To 50
            Xf = (Baix + Dalt) / 2
            Dim Area As Double = 0
            For k As Integer = 0 To 999
                Area = Area + Xf / 1000 * ((Valor(Fregament, k * Xf / 1000) + Valor(Fregament, (k + 1) * Xf / 1000)) / 2 - Valor(Fregament, Xf))
            Next
            If 2 * Area < 0.006 * 0.001 * 190000000000.0 Then Baix = Xf Else Dalt = Xf
        Next

        Assert.InRange(Xf, 7.8, 7.9)
        Assert.Equal(2 * Valor(Fregament, Xf) - P0, MatriuForcesRemanentsDespresFregamentIPenetracio(0, 1), 1000.0)
        Assert.Equal(P0 - MatriuForcesRemanentsDespresFregamentIPenetracio(0, 1), MatriuPerduesInstantanies(0, 1), 0.001)
    End Sub

    ' At x = 14 (point 4): the deferred loss at 36500 days adds to the instantaneous one, and each
    ' part is P0 minus its force chart (forces after slip, final forces).
    <Fact>
    Public Sub PerduesTotalsSonInstantaniesMesDiferides()
        Dim Perdues(,) As Double = MatriuPerduesInstPerduesDifPerduesTotals
        Dim i As Integer = Fila(Perdues, 14)
        Assert.Equal(Perdues(i, 1) + Perdues(i, 2), Perdues(i, 3), 0.001)
        Assert.Equal(P0 - MatriuForcesRemanentsDespresFregamentIPenetracio(Fila(MatriuForcesRemanentsDespresFregamentIPenetracio, 14), 1), Perdues(i, 1), 0.001)
        Assert.Equal(P0 - MatriuDeForcesFinals(Fila(MatriuDeForcesFinals, 14), 1), Perdues(i, 3), 0.001)
        Assert.InRange(Perdues(i, 2), 50000.0, 150000.0)
    End Sub

    ' Columns: 1 month (28 days), 3 months (90), 1 year (365), 100 years (36500).
    <Fact>
    Public Sub ForcesAlLlargDelTempsBaixenAmbLEdat()
        Dim Forces(,) As Double = MatriuForcesRemanentsAlLargDelTemps
        For i As Integer = 0 To UBound(Forces)
            For Columna As Integer = 1 To 3
                Assert.True(Forces(i, Columna + 1) < Forces(i, Columna))
            Next
            Assert.Equal(P0 - Forces(i, 3), MatriuPerduesFinalsAlLlargDelTemps(i, 3), 0.001)
        Next

        Dim UnAny(,) As Double = Nothing
        m_Tendo.CalcularLastForces(UnAny, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio,
                                   365, m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
        For i As Integer = 0 To UBound(Forces)
            Assert.Equal(UnAny(i, 1), Forces(i, 3), 0.001)
        Next
    End Sub

    ''' <summary>
    ''' Each item of the results window's Resultats menu brings its own chart to the front.
    ''' </summary>
    <Fact>
    Public Sub CadaEntradaDelMenuPortaLaSevaGrafica()
        Using Resultats As New MDIParent1
            Resultats.Show()
            Application.DoEvents()
            Dim Vistes As New List(Of String)
            For Each Grup As ToolStripMenuItem In Resultats.ToolStripMenuItem1.DropDownItems.OfType(Of ToolStripMenuItem)()
                For Each Entrada As ToolStripMenuItem In Grup.DropDownItems.OfType(Of ToolStripMenuItem)()
                    Entrada.PerformClick()
                    Application.DoEvents()
                    Assert.DoesNotContain(Resultats.ActiveMdiChild.Text, Vistes)
                    Vistes.Add(Resultats.ActiveMdiChild.Text)
                Next
            Next
            Assert.Equal(13, Vistes.Count)
            Resultats.Close()
        End Using
    End Sub
End Class
