' Holds the program-wide state of a tendon analysis over a chain of spans, together with the
' routines that act on it. That state covers the material, section and span collections, the
' tendon and age parameters, and the public result matrices. Tendon points live in PuntDinsTram
' and are mirrored into FrmTendons' Punts table. Every edit rebuilds the collection and deletes
' the table rows, and then OmplirDataGridView2 refills them, saves through the OleDb adapter and
' redraws. Coordinate helpers map beam X and Y to drawing pixels and back. The Calcular routines
' pass these globals to m_Tendo and keep each result in a module array, so any routine that
' combines results needs those arrays filled first.
Imports Microsoft.Office.Interop
Imports Microsoft.Office
Imports Microsoft.VisualBasic
Module MdlPrincipal
    ''' <summary>
    ''' Shared collections used by the lookup and copy routines below. ClasseSeccions and
    ''' ClasseFormigo are searched by name, ClasseAcerActiu is indexed by m_AcerConcret, and
    ''' PuntDinsTram holds the tendon's defining points in the order the Punts table shows them.
    ''' </summary>
    Public ClasseSeccions As New Clase_Seccio.CColSeccio
    ''' <summary>
    ''' Declared without New, so Trams is Nothing until a span collection is assigned to it.
    ''' AfegirPuntsInicials, OmplirDataGridView2, QuinTramPertany, QuinSubtramPertany and the force
    ''' routines all read it and need it set first.
    ''' </summary>
    Public Trams As ClasseTram.CColTram
    Public ClasseFormigo As New ClasseFormigó.CColFormigó
    Public ClasseAcerActiu As New ClasseAcer.CColAcer
    Public ClasseAcerPassiu As New ClasseAcerPassiu.CColAcerPassiu
    Public PuntDinsTram As New ClassePuntDinsTram.CColPuntDinsTram
    ''' <summary>
    ''' Flags recording whether the tendon form and the main form are active; this module only
    ''' declares them.
    ''' </summary>
    Public m_FormulariTendonsActivat As Boolean = False
    Public m_FormulariPrincipalActivat As Boolean = False
    ''' <summary>
    ''' Covers used by AfegirPuntsInicials, with Z counted downward from the top of the section. The
    ''' midspan point sits at depth minus RecobrimentInferior, and a support point of a later span
    ''' sits at least RecobrimentSuperior below the top. Example: depth 0.8 with both covers at 0.05
    ''' puts the midspan point at Z 0.75.
    ''' </summary>
    Public RecobrimentInferior As Double = 0.05
    Public RecobrimentSuperior As Double = 0.05
    ''' <summary>
    ''' Number of equal parts each span is cut into. m_NumeroPuntsDiscretitzacio is initialised from
    ''' it; module fields initialise in declaration order, so that field starts at 20 and is
    ''' converted to Long.
    ''' </summary>
    Public m_PartsADividirElsTrams As Double = 20
    Public m_Tendo As New ClasseTendo.CTendo
    Public m_FaltenDadesAlGrid3 As Boolean = True
    Public m_FaltenDadesAlGrid4 As Boolean = True
    Public m_NumeroPuntsDiscretitzacio As Long = m_PartsADividirElsTrams
    Public m_NombreDePuntsEnQueEsDiscretitzaElTendoPerDibuixar As Long = 100
    ''' <summary>
    ''' Friction inputs for the loss calculation, one for curved lengths and one for straight
    ''' lengths of tendon. No routine in this module reads them directly.
    ''' </summary>
    Public m_CoeficientDeFriccioEnCorba As Double = 0.2
    Public m_CoeficientDeFriccioParasitEnRecta As Double = 0.002
    Public m_ForçaPosttesatInicialCostatDret As Double = m_ForçaPosttesatInicialCostatEsquerra
    ''' <summary>
    ''' Jacking force at the left end. CalcularMatriuPerduesFinalsAlLlargDelTemps subtracts every
    ''' remaining force from this value alone.
    ''' </summary>
    Public m_ForçaPosttesatInicialCostatEsquerra As Double = 1000000
    ''' <summary>
    ''' Wedge penetration and tendon steel area. m_SeccioArmaduraActiva is passed to
    ''' CalcularLastForces and CalcularMatriuTanPerUfpk.
    ''' </summary>
    Public m_PenetracioDeCuñaSegonsFabricant As Double = 0.006
    Public m_SeccioArmaduraActiva As Double = 0.001
    ''' <summary>
    ''' Tensioning-side options; by default only the left end is tensioned. None of these flags is
    ''' read in this module, and the loss-over-time routine uses the left-end force whatever they
    ''' hold.
    ''' </summary>
    Public m_TesatCostatDret As Boolean = False
    Public m_TesatCostatEsquerra As Boolean = True
    Public m_TesatDosCostats As Boolean = False
    Public m_TesatDosCostatsTraçatSimetric As Boolean = False
    Public m_TesatDosCostatsTesatSimultani As Boolean = False
    ''' <summary>
    ''' Integration settings handed to CalcularForcesRemanentsTotalsDespresDelFregament: the number
    ''' of Simpson subdivisions and the precision the result is asked to meet.
    ''' </summary>
    Public m_NumeroDePartsADividirPerFerSimpson As Double = 20
    Public m_PrecisioIntegral As Double = 0.001
    ''' <summary>
    ''' Relative humidity and the stress ratio at the tendon centroid. Both go unchanged into every
    ''' CalcularLastForces call made here.
    ''' </summary>
    Public m_HumitatRelativa As Double = 80
    Public m_TanPerUTensioFormigoCDGArmaduresActives As Double = 0.15
    Private Grafica As New FrmGrafics.ClasseGrafics
    ''' <summary>
    ''' Ages passed to CalcularLastForces: loading, start of shrinkage and the age studied.
    ''' CalcularForcesFinals uses m_EdatAEstudiar, while the two over-time routines replace it with
    ''' their own fixed ages 28, 90, 365 and 36500.
    ''' </summary>
    Public m_EdatDePostEnCarrega As Double = 28
    Public m_EdatComençamentRetraccio As Double = 28
    Public m_EdatAEstudiar As Double = 36500
    Public m_CoeficientEnvelliment As Double = 1
    Public Nusos As ClasseNus.CColNusos
    ''' <summary>
    ''' Declared without initial values, so both are 0 until set. CalcularForcesFinals and both
    ''' over-time routines pass them straight to CalcularLastForces.
    ''' </summary>
    Public m_ModulElasticitatDeLaArmaduraActiva As Double
    Public m_CoeficientRelaxacioAcer As Double
    ''' <summary>
    ''' Result arrays handed to the Calcular wrappers. Each stays Nothing until its wrapper runs,
    ''' and the ones assembled in this module keep X along the tendon in column 0.
    ''' </summary>
    Public MatriuZ As Double(,)
    Public MatriuPendents As Double(,)
    Public MatriuCurvatures As Double(,)
    Public MatriuCoeficientPerduesFregament As Double(,)
    Public MatriuPerduesFregament As Double(,)
    Public MatriuPerduesPenetracio As Double(,)
    Public MatriuPerduesInstantanies As Double(,)
    Public MatriuPerduesDiferides As Double(,)
    Public MatriuPerduesTotals As Double(,)
    Public MatriuForcesRemanentsDespresFregament As Double(,)
    Public MatriuForcesRemanentsDespresFregamentIPenetracio As Double(,)
    Public MatriuDeForcesRemanentsDespresDeTotElFregament As Double(,)
    Public MatriuDeForcesFinals As Double(,)
    Public MatriuDeForcesEquivalents As Double(,)
    Public MatriuDeForcesEquivalentsFuncioTemps As Double(,)
    Public MatriuPerduesInstPerduesDifPerduesTotals As Double(,)
    Public MatriuForcesRemanentsAlLargDelTemps As Double(,)
    Public MatriuPerduesFinalsAlLlargDelTemps As Double(,)
    ''' <summary>
    ''' These start as 2 by 2 arrays and are handed to CalcularLastForces by the over-time routines.
    ''' Those routines size their combined tables from UBound of the first array in each group, so
    ''' all four arrays of a group must end with the same rows.
    ''' </summary>
    Public m_MatriuPerdues0(1, 1) As Double
    Public m_MatriuPerdues1(1, 1) As Double
    Public m_MatriuPerdues2(1, 1) As Double
    Public m_MatriuPerdues3(1, 1) As Double
    Public m_MatriuForces0(1, 1) As Double
    Public m_MatriuForces1(1, 1) As Double
    Public m_MatriuForces2(1, 1) As Double
    Public m_MatriuForces3(1, 1) As Double
    Public m_MatriuEquivalents0(1, 1) As Double
    Public m_MatriuEquivalents1(1, 1) As Double
    Public m_MatriuEquivalents2(1, 1) As Double
    Public m_MatriuEquivalents3(1, 1) As Double
    Public MatriuTanPerUfpk As Double(,)
    ''' <summary>
    ''' Index into ClasseAcerActiu of the active steel in use. CalcularMatriuTanPerUfpk reads that
    ''' entry's fpk, so the index must exist.
    ''' </summary>
    Public m_AcerConcret As Int32
    Public m_NomDelProjecteFinal As String
    Public SaveFileDialog1 As New SaveFileDialog
    ''' <summary>
    ''' Word application handle; the Word namespace comes from the Office interop import at the top.
    ''' </summary>
    Public DocWord As Word.Application
    ''' <summary>
    ''' Makes the receiving collection match the source in count and in the fields listed below. Its
    ''' old entries are deleted, one circular section is added per source entry, and each new entry
    ''' then gets the source's Denominacio and K1 to K9. Properties outside these ten keep whatever
    ''' AfegirSeccioCircular gave them.
    ''' </summary>
    Sub AssignarColeccioDeSeccions(ByVal ColeccioSeccionsAAssignar As Clase_Seccio.CColSeccio, ByVal ColeccionsSeccionsARebre As Clase_Seccio.CColSeccio)
        Dim i As Integer
        Dim NumeroSeccionsAAssignarAlConjunt As Integer
        Dim NumeroSeccionsARebre As Integer
        NumeroSeccionsAAssignarAlConjunt = ColeccioSeccionsAAssignar.ComptarNumeroDeSeccions
        NumeroSeccionsARebre = ColeccionsSeccionsARebre.ComptarNumeroDeSeccions
        ' Deletes from the last index down. For a list that closes gaps on removal, counting down
        ' keeps every remaining index valid, whereas counting up would skip every second entry.
        For i = NumeroSeccionsARebre - 1 To 0 Step -1
            ColeccionsSeccionsARebre.EsborrarSeccio(i)
        Next
        ' Entries are first created with fixed arguments and only then overwritten in the next
        ' loop, so index i means the same position in both collections. Example: a source of 3
        ' sections and a receiver of 5 leave the receiver with 3 entries.
        For i = 0 To NumeroSeccionsAAssignarAlConjunt - 1
            ColeccionsSeccionsARebre.AfegirSeccioCircular("TontoQuienLoLea", 666)
        Next
        For i = 0 To NumeroSeccionsAAssignarAlConjunt - 1
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).Denominacio = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Denominacio
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K1 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K1
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K2 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K2
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K3 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K3
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K4 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K4
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K5 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K5
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K6 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K6
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K7 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K7
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K8 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K8
            ColeccionsSeccionsARebre.EntrarDinsDelComponentDeLaColeccio(i).K9 = ColeccioSeccionsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).K9
        Next
    End Sub
    ''' <summary>
    ''' Same clear, add and overwrite sequence for concrete. Twelve properties, from NomFormigo to
    ''' CoeficientSeguretat, are copied per entry, and the receiver ends with exactly as many
    ''' entries as the source.
    ''' </summary>
    Sub AssignarColeccioDeFormigons(ByVal ColeccioFormigonsAAssignar As ClasseFormigó.CColFormigó, ByVal ColeccioFormigonsARebre As ClasseFormigó.CColFormigó)
        Dim i As Integer
        Dim NumeroFormigonsAAssignarAlConjunt As Integer
        Dim NumeroFormigonsARebre As Integer
        NumeroFormigonsAAssignarAlConjunt = ColeccioFormigonsAAssignar.ComptarNumeroDeMaterials
        NumeroFormigonsARebre = ColeccioFormigonsARebre.ComptarNumeroDeMaterials
        For i = NumeroFormigonsARebre - 1 To 0 Step -1
            ColeccioFormigonsARebre.EsborrarMaterial(i)
        Next
        For i = 0 To NumeroFormigonsAAssignarAlConjunt - 1
            ' DefinirMaterial is called with twelve ones only to create entries. Every property
            ' assigned in the next loop replaces its one, so any property not listed there keeps
            ' the value set by this call.
            ColeccioFormigonsARebre.DefinirMaterial(1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
        Next
        For i = 0 To NumeroFormigonsAAssignarAlConjunt - 1
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).NomFormigo = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).NomFormigo
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).ModulEx = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).ModulEx
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).Poisson = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Poisson
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).Torcio = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Torcio
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientTermic = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientTermic
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).Densitat = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Densitat
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).PesEspecific = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).PesEspecific
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).fckA28Dies = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).fckA28Dies
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).Fcm = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Fcm
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).Fcd = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Fcd
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientS = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientS
            ColeccioFormigonsARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientSeguretat = ColeccioFormigonsAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientSeguretat
        Next
    End Sub
    ''' <summary>
    ''' Same sequence for active steel. DefinirMaterial takes ten arguments here, and eleven
    ''' properties are copied, including fpk, which CalcularMatriuTanPerUfpk later reads from
    ''' ClasseAcerActiu.
    ''' </summary>
    Sub AssignarColeccioDeAcerActius(ByVal ColeccioAcerActiuAAssignar As ClasseAcer.CColAcer, ByVal ColeccioAcerActiuARebre As ClasseAcer.CColAcer)
        Dim i As Integer
        Dim NumeroAcerActiuAAssignarAlConjunt As Integer
        Dim NumeroAcerActiuARebre As Integer
        NumeroAcerActiuAAssignarAlConjunt = ColeccioAcerActiuAAssignar.ComptarNumeroDeMaterials
        NumeroAcerActiuARebre = ColeccioAcerActiuARebre.ComptarNumeroDeMaterials
        For i = NumeroAcerActiuARebre - 1 To 0 Step -1
            ColeccioAcerActiuARebre.EsborrarMaterial(i)
        Next
        For i = 0 To NumeroAcerActiuAAssignarAlConjunt - 1
            ColeccioAcerActiuARebre.DefinirMaterial(1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
        Next
        For i = 0 To NumeroAcerActiuAAssignarAlConjunt - 1
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).NomAcerActiu = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).NomAcerActiu
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).ModulDeformacio = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).ModulDeformacio
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientPoisson = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientPoisson
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).ModulTorcio = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).ModulTorcio
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientTermic = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientTermic
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).Densitat = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Densitat
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).PesEspecific = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).PesEspecific
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).fpk = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).fpk
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).euk = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).euk
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).Delta80 = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Delta80
            ColeccioAcerActiuARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientSeguretat = ColeccioAcerActiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientSeguretat
        Next
    End Sub
    ''' <summary>
    ''' Same pattern for passive steel, with dummy materials built from twelve arguments of 1.
    ''' </summary>
    Sub AssignarColeccioDeAcerPassiu(ByVal ColeccioAcerPassiuAAssignar As ClasseAcerPassiu.CColAcerPassiu, ByVal ColeccioAcerPassiuARebre As ClasseAcerPassiu.CColAcerPassiu)
        Dim i As Integer
        Dim NumeroAcerPassiuAAssignarAlConjunt As Integer
        Dim NumeroAcerPassiuARebre As Integer
        NumeroAcerPassiuAAssignarAlConjunt = ColeccioAcerPassiuAAssignar.ComptarNumeroDeMaterials
        NumeroAcerPassiuARebre = ColeccioAcerPassiuARebre.ComptarNumeroDeMaterials
        For i = NumeroAcerPassiuARebre - 1 To 0 Step -1
            ColeccioAcerPassiuARebre.EsborrarMaterial(i)
        Next
        For i = 0 To NumeroAcerPassiuAAssignarAlConjunt - 1
            ColeccioAcerPassiuARebre.DefinirMaterial(1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
        Next
        ' Passive steel copies fyk, fyd, ftk and euk where active steel has fpk and Delta80; the
        ' rest of the copy matches the routines above.
        For i = 0 To NumeroAcerPassiuAAssignarAlConjunt - 1
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).NomAcerPassiu = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).NomAcerPassiu
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).ModulDeformacio = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).ModulDeformacio
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientPoisson = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientPoisson
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).ModulTorcio = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).ModulTorcio
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientTermic = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientTermic
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).Densitat = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).Densitat
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).PesEspecific = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).PesEspecific
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).fyk = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).fyk
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).fyd = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).fyd
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).ftk = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).ftk
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).euk = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).euk
            ColeccioAcerPassiuARebre.EntrarDinsDelComponentDeLaColeccio(i).CoeficientSeguretat = ColeccioAcerPassiuAAssignar.EntrarDinsDelComponentDeLaColeccio(i).CoeficientSeguretat
        Next
    End Sub
    ''' <summary>
    ''' Returns the index of the first concrete whose NomFormigo compares equal with =. Without an
    ''' As clause the result is an Object holding an Integer. An unknown name also returns 0, the
    ''' same as a match on the first entry, so callers cannot tell the two apart.
    ''' </summary>
    Function BuscarQuinFormigoPertany(ByVal NomFormigo As String)
        Dim i As Integer
        Dim NumeroFormigons As Integer
        NumeroFormigons = ClasseFormigo.ComptarNumeroDeMaterials
        For i = 0 To NumeroFormigons - 1
            If ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(i).NomFormigo = NomFormigo Then
                Return (i)
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Same linear search over ClasseSeccions by Denominacio, again returning 0 when nothing
    ''' matches.
    ''' </summary>
    Function BuscarQuinaSeccioPertany(ByVal NomSeccio As String)
        Dim i As Integer
        Dim NumeroSeccions As Integer
        NumeroSeccions = ClasseSeccions.ComptarNumeroDeSeccions
        For i = 0 To NumeroSeccions - 1
            If ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(i).Denominacio = NomSeccio Then
                Return (i)
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Linear map from beam X to a pixel column, with Xmin going to 0 and Xmax going to Base.
    ''' Example: Xmin 2, Xmax 12 and Base 500 give m = 50 and h = −100, so X 7 maps to 250. Xmax
    ''' must differ from Xmin.
    ''' </summary>
    Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        Dim m As Double
        Dim h As Double
        m = Base / (Xmax - Xmin)
        h = -(Base / (Xmax - Xmin)) * Xmin
        Return (m * X + h)
    End Function
    ''' <summary>
    ''' Linear map from Y to a pixel row that puts Ymax at 0 and Ymin at Alçada, so values rise
    ''' upward on screen. The slope simplifies to −Alçada/(Ymax − Ymin). Example: Ymin −2, Ymax 2
    ''' and Alçada 400 give m = −100 and h = 200, so Y 0 maps to 200 and Y −2 maps to 400. Ymax must
    ''' be nonzero and differ from Ymin.
    ''' </summary>
    Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double
        Dim m As Double
        Dim h As Double
        m = -Alçada / ((1 - Ymin / Ymax) * Ymax)
        h = Alçada / (1 - Ymin / Ymax)
        Return (m * Y + h)
    End Function
    ''' <summary>
    ''' Inverse of the X map: pixel 0 returns Xabsoluta and pixel Ample returns XabsolutaMax.
    ''' Example: Xabsoluta 2, XabsolutaMax 12 and Ample 500 send pixel 250 back to 0.02 × 250 + 2 =
    ''' 7.
    ''' </summary>
    Function TransformarXPrimaEnX(ByVal XPrima As Double, ByVal XabsolutaMax As Double, ByVal Xabsoluta As Double, ByVal Ample As Double) As Double
        Dim m As Double
        Dim h As Double
        m = (XabsolutaMax - Xabsoluta) / Ample
        h = Xabsoluta
        Return (m * XPrima + h)
    End Function
    ''' <summary>
    ''' Inverse of the Y map when AmplitudY is Ymax − Ymin: pixel 0 returns YMax and pixel Alçada
    ''' returns YMax − AmplitudY. Example: YMax 2, AmplitudY 4 and Alçada 400 send pixel 200 back to
    ''' 0.
    ''' </summary>
    Function TransformarYprimaEnY(ByVal YPrima As Double, ByVal YMax As Double, ByVal AmplitudY As Double, ByVal Alçada As Double) As Double
        Dim m As Double
        Dim h As Double
        m = -(AmplitudY / Alçada)
        h = YMax
        Return (m * YPrima + h)
    End Function
    ''' <summary>
    ''' Styles columns 2 to 6 of each node row from its Tipus, so that only the cells that type uses
    ''' look editable. Greyed cells get LightGray for both background and text, in normal and in
    ''' selected state, which hides their contents. Rows whose Tipus is null are skipped, and a
    ''' Tipus outside the listed values keeps its current styles. Grid row i is read against
    ''' DataSet21.Nusos(i), so both must be in the same order.
    ''' </summary>
    Sub ActualitzaCelesDataGridView4()
        Dim FilaActual As String
        Dim NumeroFiles As Integer
        Dim ValorCella As Boolean

        NumeroFiles = FrmPrincipal.DataGridView4.Rows.Count


        For i = 0 To NumeroFiles - 1
            ValorCella = FrmPrincipal.DataSet21.Nusos(i).IsTipusNull
            If Not ValorCella Then
                FilaActual = FrmPrincipal.DataSet21.Nusos(i).Tipus

                ' Free, pinned and fixed nodes use none of columns 2 to 6, so all five are greyed.
                ' NullValue only changes what an empty cell displays: the word Selecciona in the
                ' choice columns 2, 3 and 5, and 0 in columns 4 and 6.
                If FilaActual = "Lliure" Or FilaActual = "Articulat" Or FilaActual = "Encastat" Then
                    ' Item(0, 0).DataGridView is the grid itself, so each of these lines addresses
                    ' cell (column, i) of DataGridView4. The loop only runs when rows exist, which
                    ' makes Item(0, 0) available.
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.BackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionBackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.NullValue = "Selecciona"
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.ForeColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionForeColor = Color.LightGray

                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.BackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionBackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.NullValue = "Selecciona"
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.ForeColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionForeColor = Color.LightGray

                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.BackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionBackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.NullValue = 0
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.ForeColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionForeColor = Color.LightGray

                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.BackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionBackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.NullValue = "Selecciona"
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.ForeColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionForeColor = Color.LightGray

                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.BackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionBackColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.NullValue = 0
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.ForeColor = Color.LightGray
                    FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionForeColor = Color.LightGray

                ElseIf FilaActual = "Pilar Inferior" Then

                    ' Active cells get a white background on even rows and PaleTurquoise on odd
                    ' rows, with black text and CornflowerBlue selection, while greyed cells stay
                    ' LightGray. A lower-pillar node enables columns 2, 3 and 4 and greys columns
                    ' 5 and 6.
                    If i Mod 2 = 0 Then
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionForeColor = Color.LightGray

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionForeColor = Color.LightGray
                    Else
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionForeColor = Color.LightGray

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionForeColor = Color.LightGray
                    End If

                ElseIf FilaActual = "Pilar Superior" Then

                    ' An upper-pillar node enables columns 2, 5 and 6 and greys columns 3 and 4,
                    ' the mirror of the lower-pillar case.
                    If i Mod 2 = 0 Then
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionForeColor = Color.LightGray

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionForeColor = Color.LightGray

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionForeColor = Color.White
                    Else
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionForeColor = Color.LightGray

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.BackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionBackColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.ForeColor = Color.LightGray
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionForeColor = Color.LightGray

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionForeColor = Color.White
                    End If

                ElseIf FilaActual = "Pilar Sup i Inf" Then

                    ' A node with pillars above and below enables all five columns, still banded
                    ' by row parity.
                    If i Mod 2 = 0 Then
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.BackColor = Color.White
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionForeColor = Color.White

                    Else
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(2, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(3, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(4, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.NullValue = "Selecciona"
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(5, i).Style.SelectionForeColor = Color.White

                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.BackColor = Color.PaleTurquoise
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionBackColor = Color.CornflowerBlue
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.NullValue = 0
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.ForeColor = Color.Black
                        FrmPrincipal.DataGridView4.Item(0, 0).DataGridView.Item(6, i).Style.SelectionForeColor = Color.White
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends a default tendon profile to PuntDinsTram span by span, without removing existing
    ''' points, and then rebuilds the Punts table. Each point is given as local X, Y 0, Z from the
    ''' top, slope 0, an inflection fraction and its span. Every span gets a point at X 0 and one at
    ''' midspan. Only the last span, or a lone span, also gets a point at its right end, because
    ''' each interior support is given by the next span's X 0 point.
    ''' </summary>
    Sub AfegirPuntsInicials()
        Dim NumTrams As Integer
        Dim AlçadaVol As Double
        Dim AlçadaVolAnterior As Double
        Dim AlçadaCap As Double
        Dim LongitudDelTram As Double
        Dim EsDarrerUsamElMetode As Boolean
        Dim EsPrimerUsamElMetode As Boolean

        NumTrams = Trams.ComptarNumeroDeTrams

        For i = 0 To NumTrams - 1
            With Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio
                ' Section depth of the span. When K1 is 5 it comes from K2, when K1 is 6 it is
                ' fixed at 0.3, and otherwise it comes from K3; K2 and K3 are divided by 100.
                ' Example: K1 3 with K3 80 gives 0.8.
                If .K1 = 5 Then
                    AlçadaVol = Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K2 / 100
                ElseIf .K1 = 6 Then
                    AlçadaVol = 0.3
                Else
                    AlçadaVol = Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K3 / 100
                End If
            End With
            LongitudDelTram = Trams.EntrarDinsDelComponentDeLaColeccio(i).Longitud
            EsDarrerUsamElMetode = Trams.EsDarrerTram(i)
            EsPrimerUsamElMetode = Trams.EsPrimerTram(i)

            ' A lone span gets three points: half depth at X 0 with fraction 0.1, depth minus
            ' bottom cover at midspan with fraction 0.9, and half depth at the far end with
            ' fraction 0. Example: depth 0.8, length 10 and cover 0.05 give Z 0.4, 0.75 and 0.4 at
            ' X 0, 5 and 10.
            If NumTrams = 1 Then
                PuntDinsTram.AfegirPunt(0, 0, AlçadaVol / 2, 0, 0.1, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                PuntDinsTram.AfegirPunt(LongitudDelTram / 2, 0, AlçadaVol - RecobrimentInferior, 0, 0.9, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                PuntDinsTram.AfegirPunt(LongitudDelTram, 0, AlçadaVol / 2, 0, 0.0, Trams.EntrarDinsDelComponentDeLaColeccio(i))
            ElseIf Not EsDarrerUsamElMetode Then
                ' The first of several spans starts at half depth and stops at midspan; the next
                ' span's X 0 point supplies its right support.
                If EsPrimerUsamElMetode Then
                    PuntDinsTram.AfegirPunt(0, 0, AlçadaVol / 2, 0, 0.1, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                    PuntDinsTram.AfegirPunt(LongitudDelTram / 2, 0, AlçadaVol - RecobrimentInferior, 0, 0.9, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                ElseIf Not EsPrimerUsamElMetode Then
                    ' Interior spans look up the previous span's depth with the same K1 rule so
                    ' that the support point can be placed.
                    With Trams.EntrarDinsDelComponentDeLaColeccio(i - 1).Seccio
                        If .K1 = 5 Then
                            AlçadaVolAnterior = Trams.EntrarDinsDelComponentDeLaColeccio(i - 1).Seccio.K2 / 100
                        ElseIf .K1 = 6 Then
                            AlçadaVolAnterior = 0.3
                        Else
                            AlçadaVolAnterior = Trams.EntrarDinsDelComponentDeLaColeccio(i - 1).Seccio.K3 / 100
                        End If
                    End With
                    ' If the previous span is shallower, the support point is lowered by half the
                    ' depth difference plus the top cover; otherwise it sits at the top cover.
                    ' Example: previous depth 0.6, current depth 0.8 and cover 0.05 give (0.8 −
                    ' 0.6)/2 + 0.05 = 0.15, while a previous depth of 0.9 gives 0.05.
                    If (AlçadaVolAnterior < AlçadaVol) Then
                        AlçadaCap = ((AlçadaVol - AlçadaVolAnterior) / 2) + RecobrimentSuperior
                    Else
                        AlçadaCap = RecobrimentSuperior
                    End If
                    PuntDinsTram.AfegirPunt(0, 0, AlçadaCap, 0, 0.1, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                    PuntDinsTram.AfegirPunt(LongitudDelTram / 2, 0, AlçadaVol - RecobrimentInferior, 0, 0.9, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                End If
            ElseIf EsDarrerUsamElMetode Then
                With Trams.EntrarDinsDelComponentDeLaColeccio(i - 1).Seccio
                    If .K1 = 5 Then
                        AlçadaVolAnterior = Trams.EntrarDinsDelComponentDeLaColeccio(i - 1).Seccio.K2 / 100
                    ElseIf .K1 = 6 Then
                        AlçadaVolAnterior = 0.3
                    Else
                        AlçadaVolAnterior = Trams.EntrarDinsDelComponentDeLaColeccio(i - 1).Seccio.K3 / 100
                    End If
                End With
                If (AlçadaVolAnterior < AlçadaVol) Then
                    AlçadaCap = ((AlçadaVol - AlçadaVolAnterior) / 2) + RecobrimentSuperior
                Else
                    AlçadaCap = RecobrimentSuperior
                End If
                PuntDinsTram.AfegirPunt(0, 0, AlçadaCap, 0, 0.1, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                PuntDinsTram.AfegirPunt(LongitudDelTram / 2, 0, AlçadaVol - RecobrimentInferior, 0, 0.9, Trams.EntrarDinsDelComponentDeLaColeccio(i))
                PuntDinsTram.AfegirPunt(LongitudDelTram, 0, AlçadaVol / 2, 0, 0.0, Trams.EntrarDinsDelComponentDeLaColeccio(i))
            End If
        Next
        ' OmplirDataGridView2 appends rows to whatever the Punts table already holds.
        OmplirDataGridView2()
    End Sub
    ''' <summary>
    ''' Appends one Punts row per point of PuntDinsTram in collection order, then saves pending
    ''' table changes through the OleDb adapter and redraws the points and the tendon path. Column 0
    ''' is a 1-based sequence number, which EsborrarPuntDeLaColeccio turns back into an index.
    ''' Columns 4 and 5 are derived: X as a percentage of its span's length, and X measured from the
    ''' start of the first span.
    ''' </summary>
    Sub OmplirDataGridView2()
        Dim NumeroDePunts As Integer
        Dim MatrizDeValores As New DataTable
        Dim ColeccionDeFilas As DataRowCollection
        Dim ColeccionDeColumnas As DataColumnCollection
        Dim NouPunt As DataRow
        Dim PrimerCop As Boolean
        PrimerCop = False
        Dim CoordenadaVertical As Double = 0
        Dim CoordenadaVerticalNouTram As Double
        Dim TramActual As Integer
        Dim TramAnterior As Integer

        MatrizDeValores = FrmTendons.DataSet31.Punts
        ColeccionDeFilas = MatrizDeValores.Rows
        ColeccionDeColumnas = MatrizDeValores.Columns

        Dim i As Integer
        Dim j As Integer


        i = 0
        NumeroDePunts = PuntDinsTram.ComptarNumeroDePunts
        Dim NumeroDeTrams As Double
        NumeroDeTrams = Trams.ComptarNumeroDeTrams

        For j = 0 To NumeroDePunts - 1
            ' Tram.Denominacio acts as a 1-based span number, so span n is index n − 1 in Trams.
            ' Example: with spans 10 and 12 long, a point at X 4 of span 2 gets 4 / 12 × 100 ≈
            ' 33.3 in column 4.
            TramActual = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).Tram.Denominacio
            CoordenadaVerticalNouTram = (PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).CoordenadaX / Trams.EntrarDinsDelComponentDeLaColeccio(TramActual - 1).Longitud) * 100
            If TramActual = 1 Then
                CoordenadaVertical = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).CoordenadaX
            ElseIf TramActual > 1 Then
                ' The distance along the whole beam is the summed length of spans 1 to n − 1 plus
                ' the local X; for the example above that is 10 + 4 = 14. Both outcomes of the
                ' span-change test add the local X.
                CoordenadaVertical = 0
                For m As Double = 0 To TramActual - 2
                    If m = TramActual Then
                        CoordenadaVertical = CoordenadaVertical
                    ElseIf m < TramActual Then
                        CoordenadaVertical = CoordenadaVertical + Trams.EntrarDinsDelComponentDeLaColeccio(m).Longitud
                    End If
                Next
                ' This reads point j − 1, so the first point in the collection must belong to span
                ' 1; otherwise index −1 is read.
                TramAnterior = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j - 1).Tram.Denominacio - 1

                PrimerCop = HiHaCanviDeTram(TramActual, TramAnterior)

                If PrimerCop = False Then
                    CoordenadaVertical = CoordenadaVertical + PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).CoordenadaX
                ElseIf PrimerCop = True Then
                    CoordenadaVertical = CoordenadaVertical + PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).CoordenadaX
                End If
            End If
            NouPunt = MatrizDeValores.NewRow
            NouPunt.Item(0) = i + 1
            NouPunt.Item(1) = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).Tram.Denominacio
            NouPunt.Item(2) = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).CoordenadaX
            NouPunt.Item(3) = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).CoordenadaZ
            NouPunt.Item(4) = CoordenadaVerticalNouTram
            NouPunt.Item(5) = CoordenadaVertical
            ' The inflection fraction is shown as a percentage, so 0.9 appears as 90, and the
            ' slope is shown with its sign reversed.
            NouPunt.Item(6) = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).DistanciaPuntInflexio * 100
            NouPunt.Item(7) = (-1) * PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).Pendent
            ColeccionDeFilas.Add(NouPunt)
            i = i + 1
        Next

        ' Writes every pending insert and delete on the Punts table, including the deletions
        ' EsborrarFilesDelDataGridView2 made earlier in the same edit, before the drawings are
        ' refreshed.
        If FrmTendons.DataSet31.HasChanges Then
            FrmTendons.OleDbDataAdapter1.Update(FrmTendons.DataSet31)
        End If

        DibuixarTotsElsPunts()
        DibuixarTraçatDelsTendons()
    End Sub
    ''' <summary>
    ''' Deletes the DataRows behind the grid, from the last one down; the bound grid drops them.
    ''' </summary>
    Sub EsborrarFilesDelDataGridView2()
        Dim i As Integer
        Dim NumeroDeFiles As Integer

        ' The count comes from the grid, so the grid must list exactly the Punts rows in table
        ' order.
        NumeroDeFiles = FrmTendons.DataGridView2.Rows.Count

        If NumeroDeFiles = 0 Then
            Exit Sub
        End If

        ' Delete removes a newly added row at once but only marks a loaded row as deleted.
        ' Counting down keeps the remaining indexes right in both cases, and the marked rows reach
        ' the database at the next adapter Update.
        For i = NumeroDeFiles - 1 To 0 Step -1
            FrmTendons.DataSet31.Punts.Rows(i).Delete()
        Next

    End Sub
    ''' <summary>
    ''' Removes every point from PuntDinsTram, last first, and saves any pending Punts changes; the
    ''' table rows themselves are left as they are.
    ''' </summary>
    Sub BuidarColeccioPuntsDinsTram()
        Dim NumeroPunts As Integer
        NumeroPunts = PuntDinsTram.ComptarNumeroDePunts
        For i = NumeroPunts - 1 To 0 Step -1
            PuntDinsTram.EsborraPunt(i)
        Next
        If FrmTendons.DataSet31.HasChanges Then
            FrmTendons.OleDbDataAdapter1.Update(FrmTendons.DataSet31)
        End If
    End Sub
    ''' <summary>
    ''' True when the two span numbers differ.
    ''' </summary>
    Function HiHaCanviDeTram(ByVal TramPuntActual As Integer, ByVal TramPuntAnterior As Integer) As Boolean
        If TramPuntActual = TramPuntAnterior Then
            HiHaCanviDeTram = False
        Else
            HiHaCanviDeTram = True
        End If
    End Function
    ''' <summary>
    ''' Moves the point most recently appended to PuntDinsTram, the last one, to its place in X
    ''' order and rebuilds the collection. Within the new point's span it finds the point with the
    ''' largest X still below the new X, and inserts the new point right after it; every other point
    ''' keeps its order. Example: span-1 points at X 0, 5 and 10 plus a new one at 7 become 0, 5, 7,
    ''' 10. At least one point must exist, since the last index is read first.
    ''' </summary>
    Sub OrdenarClassePuntsDinsTram()
        Dim NouColeccioPunts As New ClassePuntDinsTram.CColPuntDinsTram
        Dim CoordenadaX As Double, CoordenadaZ As Double, Pendent As Double, DistanciaInflexio As Double
        Dim TramPunt As New ClasseTram.CTram
        Dim NumeroPunts As Integer
        Dim i As Integer, j As Integer, TramDeLaPrimeraCoordenada As Integer, k As Integer, TramActual As Integer
        ' Starts at 10^100 so that the first smaller X in the span always wins, and a later
        ' candidate replaces it only when its gap to the new X is smaller. If no point of the span
        ' lies before the new X, the index keeps its default of 0 and the new point goes after the
        ' first point.
        Dim DistanciaInicial As Double = 10 ^ 100
        NumeroPunts = PuntDinsTram.ComptarNumeroDePunts
        TramActual = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).Tram.Denominacio
        Dim DistanciaAnteriorActual As Double = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).CoordenadaX
        For j = 0 To NumeroPunts - 1
            k = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).Tram.Denominacio
            If k = TramActual Then
                Dim DistanciaAnterior As Double = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(j).CoordenadaX
                DistanciaAnteriorActual = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).CoordenadaX
                If DistanciaAnterior < DistanciaAnteriorActual Then
                    Dim Distancaca As Double = DistanciaAnteriorActual - DistanciaAnterior
                    If Distancaca < DistanciaInicial Then
                        TramDeLaPrimeraCoordenada = j
                        DistanciaInicial = DistanciaAnteriorActual - DistanciaAnterior
                    End If
                End If
            End If
        Next

        Dim DistanciaDeZeroFins As Double = 0
        Dim Rebot As Double = 0
        ' A new point at X 0 has no smaller X in its span, so its place is chosen here instead of
        ' by the search above.
        If DistanciaAnteriorActual = 0 Then
            TramActual = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).Tram.Denominacio
            ' In span 1 the point becomes the first of the whole tendon. It is copied first, the
            ' rest follow in their order, PuntDinsTram is emptied and refilled, and the routine
            ' ends.
            If TramActual = 1 Then
                Rebot = 0
                For m = 0 To 0
                    CoordenadaX = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).CoordenadaX
                    CoordenadaZ = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).CoordenadaZ
                    Pendent = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).Pendent
                    DistanciaInflexio = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).DistanciaPuntInflexio
                    TramPunt = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).Tram
                    NouColeccioPunts.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
                Next

                For l = 0 To NumeroPunts - 2
                    CoordenadaX = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(l).CoordenadaX
                    CoordenadaZ = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(l).CoordenadaZ
                    Pendent = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(l).Pendent
                    DistanciaInflexio = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(l).DistanciaPuntInflexio
                    TramPunt = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(l).Tram
                    NouColeccioPunts.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
                Next

                NumeroPunts = PuntDinsTram.ComptarNumeroDePunts

                For n = NumeroPunts - 1 To 0 Step -1
                    PuntDinsTram.EsborraPunt(n)
                Next

                NumeroPunts = NouColeccioPunts.ComptarNumeroDePunts
                For p = 0 To NumeroPunts - 1
                    CoordenadaX = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).CoordenadaX
                    CoordenadaZ = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).CoordenadaZ
                    Pendent = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).Pendent
                    DistanciaInflexio = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).DistanciaPuntInflexio
                    TramPunt = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).Tram
                    PuntDinsTram.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
                Next

                Exit Sub

            ElseIf TramActual > 1 Then
                Dim TramActualPerUsar As Integer
                TramActualPerUsar = TramActual - 1

                For q = 0 To NumeroPunts - 1
                    k = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(q).Tram.Denominacio
                    CoordenadaX = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(q).CoordenadaX
                    If k = TramActualPerUsar Then
                        If CoordenadaX > DistanciaDeZeroFins Then
                            DistanciaInicial = CoordenadaX - DistanciaDeZeroFins
                            If DistanciaInicial > Rebot Then
                                TramDeLaPrimeraCoordenada = q
                                Rebot = DistanciaInicial
                            End If
                        End If
                    End If
                Next
            End If
        End If


        ' Rebuild order: the points up to and including the insertion mark, then the new point,
        ' then the points after the mark except the new point itself at NumeroPunts − 1. The loop
        ' over s runs exactly once.
        For r = 0 To TramDeLaPrimeraCoordenada
            CoordenadaX = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(r).CoordenadaX
            CoordenadaZ = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(r).CoordenadaZ
            Pendent = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(r).Pendent
            DistanciaInflexio = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(r).DistanciaPuntInflexio
            TramPunt = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(r).Tram
            NouColeccioPunts.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
        Next

        For s = TramDeLaPrimeraCoordenada + 1 To TramDeLaPrimeraCoordenada + 1
            CoordenadaX = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).CoordenadaX
            CoordenadaZ = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).CoordenadaZ
            Pendent = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).Pendent
            DistanciaInflexio = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).DistanciaPuntInflexio
            TramPunt = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(NumeroPunts - 1).Tram

            NouColeccioPunts.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
        Next

        For i = TramDeLaPrimeraCoordenada + 1 To NumeroPunts - 2
            CoordenadaX = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX
            CoordenadaZ = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ
            Pendent = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).Pendent
            DistanciaInflexio = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).DistanciaPuntInflexio
            TramPunt = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).Tram
            NouColeccioPunts.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
        Next

        ' PuntDinsTram is emptied and refilled from the new collection, with the Y argument passed
        ' as 0 for every point, as everywhere in this module.
        NumeroPunts = PuntDinsTram.ComptarNumeroDePunts

        For n = NumeroPunts - 1 To 0 Step -1
            PuntDinsTram.EsborraPunt(n)
        Next

        NumeroPunts = NouColeccioPunts.ComptarNumeroDePunts
        For p = 0 To NumeroPunts - 1
            CoordenadaX = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).CoordenadaX
            CoordenadaZ = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).CoordenadaZ
            Pendent = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).Pendent
            DistanciaInflexio = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).DistanciaPuntInflexio
            TramPunt = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(p).Tram
            PuntDinsTram.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
        Next
    End Sub
    ''' <summary>
    ''' Copies every point to a new collection, empties PuntDinsTram and adds the points back in the
    ''' same order. The collection therefore ends with the same values and order, each point
    ''' re-added through AfegirPunt after a removal has left a gap.
    ''' </summary>
    Sub OrdenarClassePuntsDespresEsborrar()
        Dim NouColeccioPunts As New ClassePuntDinsTram.CColPuntDinsTram
        Dim CoordenadaX As Double, CoordenadaZ As Double, Pendent As Double, DistanciaInflexio As Double
        Dim TramPunt As New ClasseTram.CTram
        Dim NumeroPunts As Integer
        Dim i As Integer

        NumeroPunts = PuntDinsTram.ComptarNumeroDePunts

        'OMPLIR UNA COL.LECCIÓ NOVA

        For i = 0 To NumeroPunts - 1
            CoordenadaX = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX
            CoordenadaZ = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ
            Pendent = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).Pendent
            DistanciaInflexio = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).DistanciaPuntInflexio
            TramPunt = PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).Tram
            NouColeccioPunts.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
        Next

        NumeroPunts = PuntDinsTram.ComptarNumeroDePunts

        'buidar colecció principal de punts

        For i = NumeroPunts - 1 To 0 Step -1
            PuntDinsTram.EsborraPunt(i)
        Next

        NumeroPunts = NouColeccioPunts.ComptarNumeroDePunts
        For i = 0 To NumeroPunts - 1
            CoordenadaX = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX
            CoordenadaZ = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ
            Pendent = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(i).Pendent
            DistanciaInflexio = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(i).DistanciaPuntInflexio
            TramPunt = NouColeccioPunts.EntrarDinsDelComponentDeLaColeccio(i).Tram
            PuntDinsTram.AfegirPunt(CoordenadaX, 0, CoordenadaZ, Pendent, DistanciaInflexio, TramPunt)
        Next

    End Sub
    ''' <summary>
    ''' PuntAEsborrar is the 1-based number shown in column 0 of the Punts table, hence the − 1.
    ''' Afterwards the collection is rebuilt, the table rows are deleted, and OmplirDataGridView2
    ''' refills, saves and redraws; in that order the save also writes the deletions.
    ''' </summary>
    Sub EsborrarPuntDeLaColeccio(ByVal PuntAEsborrar As Integer)
        PuntDinsTram.EsborraPunt(PuntAEsborrar - 1)
        OrdenarClassePuntsDespresEsborrar()
        EsborrarFilesDelDataGridView2()
        OmplirDataGridView2()
    End Sub
    ''' <summary>
    ''' Unlike the delete routine, PuntAEditar is a 0-based index. The point's values are
    ''' overwritten in place and the table is rebuilt, but the collection is not re-sorted, so a
    ''' changed X keeps its old position in the list.
    ''' </summary>
    Sub EditarPuntDeLaColeccio(ByVal PuntAEditar As Integer, ByVal CoordenadaX As Double, ByVal CoordenadaZ As Double, ByVal DitanciaInflexio As Double, ByVal Pendent As Double, ByVal Tram As ClasseTram.CTram)
        PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(PuntAEditar).CoordenadaX = CoordenadaX
        PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(PuntAEditar).CoordenadaZ = CoordenadaZ
        PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(PuntAEditar).DistanciaPuntInflexio = DitanciaInflexio
        PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(PuntAEditar).Pendent = Pendent
        PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(PuntAEditar).Tram = Tram

        EsborrarFilesDelDataGridView2()
        OmplirDataGridView2()

    End Sub
    ''' <summary>
    ''' Returns the 0-based index of the span that contains a beam-wide X, found by accumulating
    ''' span lengths. X below 0 gives the first span, X beyond the total length gives the last, and
    ''' a point exactly on a support belongs to the span on its left. Example: with spans 10 and 12,
    ''' X 10 gives 0, X 10.5 gives 1 and X 25 gives 1. With no spans, X 0 gives 0 and a positive X
    ''' gives −1.
    ''' </summary>
    Function QuinTramPertany(ByVal CoordenadaX As Double) As Integer
        Dim NumeroDeTrams As Integer
        Dim h As Double, Hinicial As Double
        Dim i As Integer
        Dim PrimerTram As Boolean
        NumeroDeTrams = Trams.ComptarNumeroDeTrams
        Hinicial = 0
        h = 0

        For i = 0 To NumeroDeTrams - 1
            Hinicial = Hinicial + Trams.EntrarDinsDelComponentDeLaColeccio(i).Longitud
        Next

        If CoordenadaX < 0 Then
            QuinTramPertany = 0

        ElseIf CoordenadaX > Hinicial Then
            QuinTramPertany = NumeroDeTrams - 1

        Else
            For j = 0 To NumeroDeTrams - 1
                h = h + Trams.EntrarDinsDelComponentDeLaColeccio(j).Longitud
                If CoordenadaX <= h Then
                    QuinTramPertany = j
                    Exit For

                End If
            Next
        End If
    End Function
    ''' <summary>
    ''' Returns which of the PartsADividirElTram equal parts of span TramQuePertany contains a
    ''' beam-wide X. The result is the first i whose boundary, span start + i × part length, exceeds
    ''' X, so a point inside the span gets 1 for its first part. Example: spans 10 and 12, 20 parts,
    ''' span 1 and X 11.5 give boundaries 10, 10.6, 11.2 and 11.8, hence 3. An X on a boundary
    ''' counts in the next part, and an X before the span's start or at or past its end gives 0.
    ''' </summary>
    Function QuinSubtramPertany(ByVal PartsADividirElTram As Double, ByVal CoordenadaX As Double, ByVal TramQuePertany As Integer) As Integer
        Dim LongitudTramActual As Double
        Dim LongitudTramActualSegonsSubtram As Double
        Dim Longitud As Double
        Dim Longitud2 As Double
        Dim i As Integer

        LongitudTramActual = Trams.EntrarDinsDelComponentDeLaColeccio(TramQuePertany).Longitud

        LongitudTramActualSegonsSubtram = LongitudTramActual / PartsADividirElTram

        Longitud2 = 0

        If TramQuePertany = 0 Then
            Longitud2 = 0
        Else

            For j = 0 To TramQuePertany - 1
                Longitud2 = Longitud2 + Trams.EntrarDinsDelComponentDeLaColeccio(j).Longitud
            Next
        End If

        For i = 0 To PartsADividirElTram
            Longitud = Longitud2 + (LongitudTramActualSegonsSubtram * i)
            If CoordenadaX < Longitud Then
                QuinSubtramPertany = i
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Sets m_FaltenDadesAlGrid3 to True at the first span row whose column 1 is 0 or whose
    ''' Material or Secció is null in DataSet11.Trams. It sets the flag to False only when every row
    ''' passes, so an empty grid counts as complete. Grid row i is matched with Trams(i), and Or
    ''' evaluates all three tests for each row.
    ''' </summary>
    Sub ComprovacioFaltenDadesGrid3()
        Dim NumeroDeFiles As Integer
        Dim i As Integer

        NumeroDeFiles = FrmPrincipal.DataGridView3.Rows.Count

        For i = 0 To NumeroDeFiles - 1
            If FrmPrincipal.DataGridView3.Item(1, i).Value = 0 Or FrmPrincipal.DataSet11.Trams(i).IsMaterialNull Or FrmPrincipal.DataSet11.Trams(i).IsSeccióNull Then
                m_FaltenDadesAlGrid3 = True
                Exit Sub
            End If
        Next

        m_FaltenDadesAlGrid3 = False

    End Sub
    ''' <summary>
    ''' The same check for node rows: Tipus, Material and both pillar sections must be non-null, and
    ''' columns 4 and 6 must be non-zero. The tests apply to every row whatever its Tipus, so a
    ''' free, pinned or fixed node also needs these values before the flag clears.
    ''' </summary>
    Sub ComprovacioFaltenDadesGrid4()
        Dim NumeroDeFiles As Integer
        Dim i As Integer

        NumeroDeFiles = FrmPrincipal.DataGridView4.Rows.Count

        For i = 0 To NumeroDeFiles - 1
            If FrmPrincipal.DataSet21.Nusos(i).IsTipusNull Or FrmPrincipal.DataSet21.Nusos(i).IsMaterialNull Or FrmPrincipal.DataSet21.Nusos(i).IsSeccióPilarInferiorNull() Or _
            FrmPrincipal.DataGridView4.Item(4, i).Value = 0 Or FrmPrincipal.DataSet21.Nusos(i).IsSeccióPilarSuperiorNull Or FrmPrincipal.DataGridView4.Item(6, i).Value = 0 Then
                m_FaltenDadesAlGrid4 = True
                Exit Sub
            End If
        Next

        m_FaltenDadesAlGrid4 = False

    End Sub
    ''' <summary>
    ''' Each wrapper below passes one module array to the matching m_Tendo method. Later routines in
    ''' this module read those arrays, so the wrappers that produce them must run first.
    ''' </summary>
    Sub CalcularMatriuDeZ()
        m_Tendo.CalcularMatriuZ(MatriuZ)
    End Sub
    ''' <summary>
    ''' Builds a two-column matrix from m_Tendo's vectors, with X in column 0 and slope in column 1.
    ''' The row count is the slope vector's upper bound, so the X vector needs at least as many
    ''' entries; ReDim discards any earlier contents.
    ''' </summary>
    Sub CalcularMatriuPendent()
        Dim NumeroDeFilas As Integer
        Dim i As Integer

        m_Tendo.CalcularVectorPendent()
        NumeroDeFilas = UBound(m_Tendo.m_VectorOnEmmagatzemoElsValorsDelsPendents, 1)

        ReDim MatriuPendents(NumeroDeFilas, 1)

        For i = 0 To NumeroDeFilas
            MatriuPendents(i, 0) = m_Tendo.m_VectorOnEmmagatzemoElsValorsX(i)
            MatriuPendents(i, 1) = m_Tendo.m_VectorOnEmmagatzemoElsValorsDelsPendents(i)
        Next

    End Sub
    Sub CalcularMatriuCurvatures()
        m_Tendo.CalcularMatriuDeCurvatures(MatriuCurvatures)
    End Sub
    Sub CalcularCoeficientPerduesFregament()
        m_Tendo.CalcularCoeficientPerduesPerFregament(MatriuCoeficientPerduesFregament)
    End Sub
    Sub CalcularForcesRemanentsDespresFregament()
        m_Tendo.CalcularForcesRemanentsDespresDelFregament(MatriuForcesRemanentsDespresFregament)
    End Sub
    ''' <summary>
    ''' Hands m_PrecisioIntegral and m_NumeroDePartsADividirPerFerSimpson to m_Tendo for the
    ''' integration behind this result.
    ''' </summary>
    Sub CalcularForcesRemanentsDespresFregamentIPenetracio()
        m_Tendo.CalcularForcesRemanentsTotalsDespresDelFregament(m_PrecisioIntegral, m_NumeroDePartsADividirPerFerSimpson, MatriuForcesRemanentsDespresFregamentIPenetracio)
    End Sub
    ''' <summary>
    ''' Forces at the single age m_EdatAEstudiar; the over-time routines further down call the same
    ''' method at four fixed ages instead.
    ''' </summary>
    Sub CalcularForcesFinals()
        m_Tendo.CalcularLastForces(MatriuDeForcesFinals, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                    m_EdatAEstudiar, m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
    End Sub
    Sub CalcularForcesEquivalents()
        m_Tendo.CalcularForcesEquivalents(MatriuDeForcesEquivalents)
    End Sub
    Sub CalcularMatriuPerduesFregament()
        m_Tendo.CalcularMatriuPerduesFregament(MatriuPerduesFregament)
    End Sub
    Sub CalcularMatriuPerduesInstantanies()
        m_Tendo.CalcularMatriuPerduesInstantanies(MatriuPerduesInstantanies)
    End Sub
    Public Sub CalcularMatriuPerduesDiferides()
        m_Tendo.CalcularMatriuPerduesDiferides(MatriuPerduesDiferides)
    End Sub
    Sub CalcularMatriuPerduesTotals()
        m_Tendo.CalcularMatriuPerduesFinals(MatriuPerduesTotals)
    End Sub
    ''' <summary>
    ''' Passes the tendon area and the fpk of the steel at index m_AcerConcret, which must exist in
    ''' ClasseAcerActiu.
    ''' </summary>
    Sub CalcularMatriuTanPerUfpk()
        m_Tendo.CalcularMatriuTanPerUfpk(MatriuTanPerUfpk, m_SeccioArmaduraActiva, ClasseAcerActiu.EntrarDinsDelComponentDeLaColeccio(m_AcerConcret).fpk)
    End Sub
    ''' <summary>
    ''' Builds a four-column table of X, instantaneous loss, deferred loss and total loss. Rows
    ''' follow MatriuPerduesTotals, and the deferred matrix is read at the same row. The
    ''' instantaneous matrix may hold extra X values, which a separate index Punt skips until its X
    ''' matches. All three loss matrices must be computed first.
    ''' </summary>
    Sub CalcularMatriuPerduesInstPerduesDiferidesPerduesTotals()
        Dim NumeroDeMaximPunts As Integer
        Dim Punt As Integer = 0
        Dim j As Integer = 0
        Dim PuntsInstantanies As Integer
        Dim PuntsDiferides As Integer
        Dim PuntsTotals As Integer

        PuntsInstantanies = UBound(MatriuPerduesInstantanies, 1)
        PuntsDiferides = UBound(MatriuPerduesDiferides, 1)
        PuntsTotals = UBound(MatriuPerduesTotals, 1)

        ' The last row used is the smaller of the totals' upper bound and the larger of the other
        ' two. Example: upper bounds 2, 1 and 1 for instantaneous, deferred and totals give max(2,
        ' 1) = 2 and then 1.
        NumeroDeMaximPunts = Math.Max(PuntsInstantanies, PuntsDiferides)

        If NumeroDeMaximPunts < PuntsTotals Then NumeroDeMaximPunts = NumeroDeMaximPunts Else NumeroDeMaximPunts = PuntsTotals

        ReDim MatriuPerduesInstPerduesDifPerduesTotals(NumeroDeMaximPunts, 3)

        For j = 0 To NumeroDeMaximPunts
            ' On a mismatch Punt moves on and j is stepped back, so the same totals row is tried
            ' again. Example: instantaneous X 0, 2.5, 5 against totals X 0, 5: row 0 matches, 2.5
            ' is skipped and 5 fills row 1. Every totals X must appear in the instantaneous list
            ' in the same order, or Punt runs past its last row.
            If MatriuPerduesInstantanies(Punt, 0) = MatriuPerduesTotals(j, 0) Then
                MatriuPerduesInstPerduesDifPerduesTotals(j, 0) = MatriuPerduesTotals(j, 0)
                MatriuPerduesInstPerduesDifPerduesTotals(j, 1) = MatriuPerduesInstantanies(Punt, 1)
                MatriuPerduesInstPerduesDifPerduesTotals(j, 2) = MatriuPerduesDiferides(j, 1)
                MatriuPerduesInstPerduesDifPerduesTotals(j, 3) = MatriuPerduesTotals(j, 1)
                Punt = Punt + 1
            Else
                Punt = Punt + 1
                j = j - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Computes remaining forces at ages 28, 90, 365 and 36500 with CalcularLastForces and gathers
    ''' them with X in column 0 and one force column per age. Each force is then multiplied by the
    ''' curvature in column 1 of m_Tendo.m_MatriuDeCurvatures, the usual equivalent load of a curved
    ''' tendon. The equivalent loads are stored together and again as four two-column matrices, one
    ''' per age; m_EdatAEstudiar plays no part here.
    ''' </summary>
    Sub CalcularMatriuForcesFinalsAlLlargDelTemps()
        Dim NumeroDeTrams As Integer
        Dim NumeroDeFilas As Integer
        Dim Tempsfinals(3) As Double
        Dim i As Integer


        Tempsfinals(0) = 28
        Tempsfinals(1) = 90
        Tempsfinals(2) = 365
        Tempsfinals(3) = 36500


        m_Tendo.CalcularLastForces(m_MatriuForces0, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                       Tempsfinals(0), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
        m_Tendo.CalcularLastForces(m_MatriuForces1, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                   Tempsfinals(1), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
        m_Tendo.CalcularLastForces(m_MatriuForces2, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                   Tempsfinals(2), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
        m_Tendo.CalcularLastForces(m_MatriuForces3, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                   Tempsfinals(3), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)

        ' The first result's upper bound sizes the table and X comes from it alone, so the other
        ' three results must have the same rows.
        NumeroDeFilas = UBound(m_MatriuForces0, 1)

        ReDim MatriuForcesRemanentsAlLargDelTemps(NumeroDeFilas, 4)

        For i = 0 To NumeroDeFilas
            MatriuForcesRemanentsAlLargDelTemps(i, 0) = m_MatriuForces0(i, 0)
            MatriuForcesRemanentsAlLargDelTemps(i, 1) = m_MatriuForces0(i, 1)
            MatriuForcesRemanentsAlLargDelTemps(i, 2) = m_MatriuForces1(i, 1)
            MatriuForcesRemanentsAlLargDelTemps(i, 3) = m_MatriuForces2(i, 1)
            MatriuForcesRemanentsAlLargDelTemps(i, 4) = m_MatriuForces3(i, 1)
        Next

        NumeroDeFilas = UBound(MatriuForcesRemanentsAlLargDelTemps, 1)
        ReDim MatriuDeForcesEquivalentsFuncioTemps(NumeroDeFilas, 4)

        For i = 0 To NumeroDeFilas
            MatriuDeForcesEquivalentsFuncioTemps(i, 0) = MatriuForcesRemanentsAlLargDelTemps(i, 0)
            ' The curvature matrix must already hold at least as many rows. Example: a force of
            ' 900000 at a curvature of 0.02 gives 18000.
            MatriuDeForcesEquivalentsFuncioTemps(i, 1) = MatriuForcesRemanentsAlLargDelTemps(i, 1) * m_Tendo.m_MatriuDeCurvatures(i, 1)
            MatriuDeForcesEquivalentsFuncioTemps(i, 2) = MatriuForcesRemanentsAlLargDelTemps(i, 2) * m_Tendo.m_MatriuDeCurvatures(i, 1)
            MatriuDeForcesEquivalentsFuncioTemps(i, 3) = MatriuForcesRemanentsAlLargDelTemps(i, 3) * m_Tendo.m_MatriuDeCurvatures(i, 1)
            MatriuDeForcesEquivalentsFuncioTemps(i, 4) = MatriuForcesRemanentsAlLargDelTemps(i, 4) * m_Tendo.m_MatriuDeCurvatures(i, 1)
        Next

        ' ReDim replaces the 2 by 2 starting arrays; each new array pairs the common X column with
        ' one age's equivalent load.
        ReDim m_MatriuEquivalents0(NumeroDeFilas, 1)
        ReDim m_MatriuEquivalents1(NumeroDeFilas, 1)
        ReDim m_MatriuEquivalents2(NumeroDeFilas, 1)
        ReDim m_MatriuEquivalents3(NumeroDeFilas, 1)

        For i = 0 To NumeroDeFilas
            m_MatriuEquivalents0(i, 0) = MatriuDeForcesEquivalentsFuncioTemps(i, 0)
            m_MatriuEquivalents0(i, 1) = MatriuDeForcesEquivalentsFuncioTemps(i, 1)
            m_MatriuEquivalents1(i, 0) = MatriuDeForcesEquivalentsFuncioTemps(i, 0)
            m_MatriuEquivalents1(i, 1) = MatriuDeForcesEquivalentsFuncioTemps(i, 2)
            m_MatriuEquivalents2(i, 0) = MatriuDeForcesEquivalentsFuncioTemps(i, 0)
            m_MatriuEquivalents2(i, 1) = MatriuDeForcesEquivalentsFuncioTemps(i, 3)
            m_MatriuEquivalents3(i, 0) = MatriuDeForcesEquivalentsFuncioTemps(i, 0)
            m_MatriuEquivalents3(i, 1) = MatriuDeForcesEquivalentsFuncioTemps(i, 4)

        Next
    End Sub
    ''' <summary>
    ''' Uses the same four ages, but stores the loss at each point: the left-end jacking force minus
    ''' the remaining force. Example: with 1000000 jacked and 870000 remaining at age 365, column 3
    ''' holds 130000.
    ''' </summary>
    Sub CalcularMatriuPerduesFinalsAlLlargDelTemps()
        Dim NumeroDeTrams As Integer
        Dim NumeroDeFilas As Integer
        Dim Tempsfinals(3) As Double
        Dim i As Integer

        Tempsfinals(0) = 28
        Tempsfinals(1) = 90
        Tempsfinals(2) = 365
        Tempsfinals(3) = 36500


        ' The m_MatriuPerdues arrays receive remaining forces, not losses; the subtraction below
        ' turns them into losses.
        m_Tendo.CalcularLastForces(m_MatriuPerdues0, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                       Tempsfinals(0), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
        m_Tendo.CalcularLastForces(m_MatriuPerdues1, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                   Tempsfinals(1), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
        m_Tendo.CalcularLastForces(m_MatriuPerdues2, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                   Tempsfinals(2), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)
        m_Tendo.CalcularLastForces(m_MatriuPerdues3, Trams, m_ModulElasticitatDeLaArmaduraActiva, m_TanPerUTensioFormigoCDGArmaduresActives, m_EdatDePostEnCarrega, m_EdatComençamentRetraccio, _
                                   Tempsfinals(3), m_SeccioArmaduraActiva, m_CoeficientRelaxacioAcer, m_CoeficientEnvelliment, m_HumitatRelativa)

        NumeroDeFilas = UBound(m_MatriuPerdues0, 1)

        ReDim MatriuPerduesFinalsAlLlargDelTemps(NumeroDeFilas, 4)

        For i = 0 To NumeroDeFilas
            MatriuPerduesFinalsAlLlargDelTemps(i, 0) = m_MatriuPerdues0(i, 0)
            ' Only m_ForçaPosttesatInicialCostatEsquerra is used as the starting force, whatever
            ' the tensioning-side flags hold.
            MatriuPerduesFinalsAlLlargDelTemps(i, 1) = m_ForçaPosttesatInicialCostatEsquerra - m_MatriuPerdues0(i, 1)
            MatriuPerduesFinalsAlLlargDelTemps(i, 2) = m_ForçaPosttesatInicialCostatEsquerra - m_MatriuPerdues1(i, 1)
            MatriuPerduesFinalsAlLlargDelTemps(i, 3) = m_ForçaPosttesatInicialCostatEsquerra - m_MatriuPerdues2(i, 1)
            MatriuPerduesFinalsAlLlargDelTemps(i, 4) = m_ForçaPosttesatInicialCostatEsquerra - m_MatriuPerdues3(i, 1)
        Next
    End Sub
    ''' <summary>
    ''' Opens the manual with the program associated with .pdf files. Process.Start throws if the
    ''' file is missing or no program is associated. Mono opens no document itself, so on Linux
    ''' the file is handed to the desktop's opener, xdg-open.
    ''' </summary>
    Sub ObrirPDF()
        Dim PdfManual As String
        Dim Manual As Process

        ' The manual is looked for in a Resources folder beside the executable.
        PdfManual = IO.Path.Combine(My.Application.Info.DirectoryPath, "Resources", "ManualUsuari.pdf")
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' The path is wrapped in quotes so that a folder name with spaces reaches xdg-open as
            ' one argument.
            Manual = System.Diagnostics.Process.Start("xdg-open", """" & PdfManual & """")
        Else
            Manual = System.Diagnostics.Process.Start(PdfManual)
        End If

    End Sub
End Module
