' Stores concrete material records in an indexed collection and computes age-dependent stiffness,
' strength, creep and shrinkage from them. CColFormigó wraps a zero-based Collection of CFormigó
' objects. DefinirMaterial fills a new CFormigó from its arguments and appends it. The indexer
' reads or replaces an entry in place. The calculation methods on CFormigó take every input as an
' argument and read no instance fields, so callers must pass the stored values in themselves.
Imports System.Math

''' <summary>
''' Positions are zero-based, and removing an entry shifts every later entry down by one, so callers
''' must not keep index numbers across a deletion.
''' </summary>
Public Class CColFormigó

    'variables locales
    Dim m_col As New System.Collections.ObjectModel.Collection(Of CFormigó)

    'metodes
    Public Sub DefinirMaterial(ByVal NomFormigo As String, ByVal ModulDeformacioLongitudinal As Double, _
    ByVal CoefPoisson As Double, ByVal ModulTorcio As Double, ByVal CoeficientTermic As Double, _
    ByVal Densitat As Double, ByVal PesEspecific As Double, ByVal fckA28Dies As Double, ByVal fcm As Double, _
    ByVal fcd As Double, ByVal CoeficientS As Double, ByVal CoeficientSeguretat As Double)

        ' Each call appends a new object even if the name is already present, so duplicate names
        ' can coexist and be told apart only by position.
        Dim Formigo As New CFormigó

        With Formigo
            .NomFormigo = NomFormigo
            .ModulEx = ModulDeformacioLongitudinal
            .Poisson = CoefPoisson
            .Torcio = ModulTorcio
            .CoeficientTermic = CoeficientTermic
            .Densitat = Densitat
            .PesEspecific = PesEspecific
            .fckA28Dies = fckA28Dies
            .Fcm = fcm
            .Fcd = fcd
            .CoeficientS = CoeficientS
            .CoeficientSeguretat = CoeficientSeguretat
        End With

        m_col.Add(Formigo)

    End Sub
    ''' <summary>
    ''' The Long is narrowed with CInt, and a position outside 0 to Count-1 makes the underlying
    ''' Collection throw.
    ''' </summary>
    Public Sub EsborrarMaterial(ByVal NumeroMaterialAEsborrar As Long)
        m_col.RemoveAt(CInt(NumeroMaterialAEsborrar))
    End Sub
    Public Function ComptarNumeroDeMaterials() As Long
        Return m_col.Count
    End Function

    'proprietats
    Default Public Property EntrarDinsDelComponentDeLaColeccio(ByVal i As Integer) As CFormigó
        Get
            Return m_col.Item(i)
        End Get
        Set(ByVal Formigo As CFormigó)
            ' Replaces the object at an existing position and cannot append; the same index range
            ' applies as for the getter.
            m_col.Item(i) = Formigo
        End Set
    End Property

End Class
Public Class CFormigó


    'VARIABLES LOCALS---------------------------------------------------------------
    Private m_fckA28Dies As Double


    Private m_CoeficientFluencia As Double
    Private m_TensioEnLaFibraAlCDGArmaduresActives As Double
    Private m_DeformacioRetraccio As Double
    Private m_HumitatRelativa As Integer

    Private m_CoeficientS As Double
    Private m_Densitat As Double

    Private m_NomFormigo As String
    Private m_Ex As Double
    Private m_Poisson As Double
    Private m_Torcio As Double
    Private m_CoefTermic As Double
    Private m_PesEspecific As Double
    Private m_fcm As Double
    Private m_fcd As Double
    Private m_CoefSeguretat As Double


    'PROPIETATS---------------------------------------------------------------------
    Public Property NomFormigo() As String
        Get
            Return m_NomFormigo
        End Get
        Set(ByVal Nom As String)
            m_NomFormigo = Nom
        End Set
    End Property
    Public Property ModulEx() As Double
        Get
            Return m_Ex
        End Get
        Set(ByVal ModulEx As Double)
            m_Ex = ModulEx
        End Set
    End Property
    ''' <summary>
    ''' This property and ModulEx share the field m_Ex, so setting either one changes both.
    ''' </summary>
    Public Property ModulDeformacioLongitudinalFormigoA28Dies() As Double
        Get
            Return m_Ex
        End Get
        Set(ByVal Modul As Double)
            m_Ex = Modul
        End Set
    End Property
    Public Property Poisson() As Double
        Get
            Return m_Poisson
        End Get
        Set(ByVal Poisson As Double)
            m_Poisson = Poisson
        End Set
    End Property
    Public Property Torcio() As Double
        Get
            Return m_Torcio
        End Get
        Set(ByVal Torcio As Double)
            m_Torcio = Torcio
        End Set
    End Property
    Public Property CoeficientTermic() As Double
        Get
            Return m_CoefTermic
        End Get
        Set(ByVal CoefTermic As Double)
            m_CoefTermic = CoefTermic
        End Set
    End Property
    Public Property Densitat() As Double
        Get
            Return m_Densitat
        End Get
        Set(ByVal Densitat As Double)
            m_Densitat = Densitat
        End Set
    End Property
    Public Property PesEspecific() As Double
        Get
            Return m_PesEspecific
        End Get
        Set(ByVal PesEspecific As Double)
            m_PesEspecific = PesEspecific
        End Set
    End Property
    Public Property fckA28Dies() As Double
        Get
            Return m_fckA28Dies
        End Get
        Set(ByVal fckA28Dies As Double)
            m_fckA28Dies = fckA28Dies
        End Set
    End Property
    Public Property Fcm() As Double
        Get
            Return m_fcm
        End Get
        Set(ByVal Fcm As Double)
            m_fcm = Fcm
        End Set
    End Property
    Public Property Fcd() As Double
        Get
            Return m_fcd
        End Get
        Set(ByVal Fcd As Double)
            m_fcd = Fcd
        End Set
    End Property
    Public Property CoeficientS() As Double
        Get
            Return m_CoeficientS
        End Get
        Set(ByVal Coeficients As Double)
            m_CoeficientS = Coeficients
        End Set
    End Property
    Public Property CoeficientSeguretat() As Double
        Get
            Return m_CoefSeguretat
        End Get
        Set(ByVal CoefSeguretat As Double)
            m_CoefSeguretat = CoefSeguretat
        End Set
    End Property
    Public Property CoeficientFluencia() As Double
        Get
            Return m_CoeficientFluencia
        End Get
        Set(ByVal CoeficientFluencia As Double)
            m_CoeficientFluencia = CoeficientFluencia
        End Set
    End Property
    Public Property TensioEnLaFibraAlCDGArmaduresActives() As Double
        Get
            Return m_TensioEnLaFibraAlCDGArmaduresActives
        End Get
        Set(ByVal TensioEnLaFibraAlCDGArmaduresActives As Double)
            m_TensioEnLaFibraAlCDGArmaduresActives = TensioEnLaFibraAlCDGArmaduresActives
        End Set
    End Property
    Public Property HumitatRelativa() As Integer
        Get
            Return m_HumitatRelativa
        End Get
        Set(ByVal HumitatRelativa As Integer)
            m_HumitatRelativa = HumitatRelativa
        End Set
    End Property
    Public Property DeformacioRetraccio() As Double
        Get
            Return m_DeformacioRetraccio
        End Get
        Set(ByVal DeformacioRetraccio As Double)
            m_DeformacioRetraccio = DeformacioRetraccio
        End Set
    End Property


    'METODES INTERNS-----------------------------------------------------------------
    Public Function CalcularModulDeDeformacioLongitudinal(ByVal EdatAEstudiar As Double, ByVal S As Double, ByVal ModulDeformacioLongitudinal28Dies As Double) As Double
        Dim Temps As Double
        Dim ModEx As Double

        Temps = EdatAEstudiar
        ModEx = ModulDeformacioLongitudinal28Dies

        ' At Temps = 28 the square root is 1 and the exponent is 0, so the 28-day modulus comes
        ' back unchanged. Below 28 days the factor is less than 1 when S is positive, and above 28
        ' days it is greater than 1. Here S is halved, unlike in the strength formula.
        Return ModEx * Math.Exp(S / 2 * (1 - Math.Sqrt(28 / Temps)))
    End Function
    Public Function CalcularResistenciaCaracteristica(ByVal fckA28Dies As Double, ByVal EdatAEstudiar As Double, ByVal S As Double) As Double
        Dim fck_t As Double
        Dim Temps As Double
        Dim FcKA28d As Double
        Dim B28 As Double

        Temps = EdatAEstudiar
        ' The value is divided by 1,000,000 so that the additive constant 8 applies in the scaled
        ' units. The final line multiplies back, so the result has the same units as the input.
        FcKA28d = fckA28Dies / 1000000

        B28 = FcKA28d + 8

        ' Worked example: fck 30e6, age 7 and S 0.25 give B28 = 38 and sqrt(28/7) = 2, so 38 *
        ' exp(-0.25) ≈ 29.59. Subtracting 8 leaves about 21.59, and the method returns about
        ' 21.59e6.
        fck_t = B28 * Math.Exp(S * (1 - Math.Sqrt(28 / Temps)))

        Return (fck_t - 8) * 1000000
    End Function
    Public Function CalcularCoeficientFluencia(ByVal fck28 As Double, ByVal HumitatRelativa As Double, _
    ByVal SeccioTransversal As Double, ByVal Perimetre As Double, ByVal EdatDePostEnCarrega As Integer, _
    ByVal EdatQueVolemEstudiar As Integer, ByVal CoeficientS As Double) As Double
        Dim Hr As Double
        Dim Ac As Double
        Dim u As Double
        Dim E As Double
        Dim t0 As Integer
        Dim t As Integer
        Dim fck As Double
        Dim I0 As Double
        Dim PHI_0 As Double
        Dim bc_t0 As Double
        Dim bc_fck As Double
        Dim bH As Double
        Dim PHI As Double

        t0 = EdatDePostEnCarrega
        Hr = HumitatRelativa
        t = EdatQueVolemEstudiar
        Ac = SeccioTransversal
        u = Perimetre

        ' Strength is taken at 28 days, not at the studied age t or loading age t0.
        fck = fck28 / 1000000

        ' E is twice the area over the perimeter, times 1000. For example, Ac 0.09 and u 1.2 give
        ' 150.
        E = (2 * Ac / u) * 1000

        ' The 18th power only matters at high humidity: Hr 70 adds about 4%, while Hr 100
        ' multiplies E by about 27.6. With E = 150 that gives about 6460, which the next line caps
        ' at 1500.
        I0 = 1.5 * E * (1 + Pow((0.012 * Hr), 18)) + 250

        If I0 > 1500 Then I0 = 1500

        ' The time factor is 0 when t equals t0 and rises toward 1 as t - t0 grows. If t is below
        ' t0, Pow gets a negative base with a fractional exponent and returns NaN.
        bc_t0 = Pow((t - t0) / (I0 + (t - t0)), 0.3)
        PHI_0 = 1 / (0.1 + Pow(t0, 0.2))
        bc_fck = 16.8 / Math.Sqrt(fck + 8)
        ' In VB, 1 / 3 is floating division, so this is a true cube root of E. With Hr 70 and E
        ' 150, bH ≈ 1 + 30 / (9.9 * 5.31) ≈ 1.57.
        bH = 1 + ((100 - Hr) / (9.9 * Pow(E, (1 / 3))))

        PHI = bH * bc_fck * PHI_0

        Return PHI * bc_t0
    End Function

    Public Function CalcularCoeficientRetraccioEstructuresAlAire(ByVal fck28 As Double, ByVal HumitatRelativa As Double, _
    ByVal SeccioTransversal As Double, ByVal Perimetre As Double, ByVal EdatIniciRetraccio As Integer, _
    ByVal EdatInstantAEvaluar As Integer, ByVal CoeficientS As Double) As Double
        Dim Hr As Double
        Dim Ac As Double
        Dim u As Double
        Dim E As Double
        Dim t0 As Integer
        Dim t As Integer
        Dim fck As Double
        Dim B28i As Double
        Dim B28f As Double
        Dim BH As Double
        Dim EPS_F As Double

        t0 = EdatIniciRetraccio
        Hr = HumitatRelativa
        t = EdatInstantAEvaluar
        Ac = SeccioTransversal
        u = Perimetre


        ' fck is scaled the same way as in the strength method, so fck28 30e6 becomes 30. B28f is
        ' then 420e-6.
        fck = fck28 / 1000000

        E = (2 * Ac / u) * 1000

        ' The humidity factor is negative below 100% and exactly 0 at 100%, which makes the air
        ' shrinkage 0. For example, Hr 70 gives -1.55 * 0.657 ≈ -1.02.
        BH = -1.55 * (1 - Pow(Hr / 100, 3))
        B28f = (570 - 5 * fck) * 0.000001
        B28i = B28f * BH
        ' This term is the square root of elapsed time over elapsed time plus 0.035 * E squared.
        ' With E = 150 the denominator term is 787.5, so t - t0 = 787.5 gives sqrt(0.5) ≈ 0.707
        ' and a result of about -302e-6. If t is below t0, Math.Sqrt returns NaN.
        EPS_F = Math.Sqrt((t - t0) / (0.035 * (E ^ 2) + (t - t0)))


        Return B28i * EPS_F
    End Function

    Public Function CalcularCoeficientRetraccioEstructuresSubmergides(ByVal fck28 As Double, ByVal HumitatRelativa As Double, _
    ByVal SeccioTransversal As Double, ByVal Perimetre As Double, ByVal EdatIniciRetraccio As Integer, _
    ByVal EdatInstantAEvaluar As Integer, ByVal CoeficientS As Double) As Double
        Dim Hr As Double
        Dim Ac As Double
        Dim u As Double
        Dim E As Double
        Dim t0 As Integer
        Dim t As Integer
        Dim fck As Double
        Dim B28i As Double
        Dim B28f As Double
        Dim BH As Double
        Dim EPS_F As Double

        t0 = EdatIniciRetraccio
        Hr = HumitatRelativa
        t = EdatInstantAEvaluar
        Ac = SeccioTransversal
        u = Perimetre

        fck = fck28 / 1000000

        E = (2 * Ac / u) * 1000

        ' The submerged case replaces the humidity-based factor with a fixed positive 0.25. The
        ' result therefore has the opposite sign to the air case and does not depend on
        ' HumitatRelativa.
        BH = 0.25
        B28f = (570 - 5 * fck) * 0.000001
        B28i = B28f * BH
        EPS_F = Math.Sqrt((t - t0) / (0.035 * (E ^ 2) + (t - t0)))

        Return B28i * EPS_F
    End Function

End Class
''' <summary>
''' The three module-level objects are created when the module is first used, independently of any
''' collection filled elsewhere.
''' </summary>
Module MdlPrincipal
    Dim Formigo As New CFormigó
    Dim Coleccio As New CColFormigó
    Dim Seccio As New Clase_Seccio.CColSeccio

    Public Sub main()

    End Sub
End Module
