''' <summary>
''' Analyses a beam made of spans with the stiffness method, then gives bending moments along it and
''' fibre stresses from a moment table. Matricial checks the end conditions and, when the first and
''' last spans are cantilevers, runs PrimerNusIUltimEnVoladis. That method reads each span's length,
''' load, fixed-end moments and reactions from the span collection and builds the stiffness matrix
''' of the nodes between spans. It inverts that matrix with InversaMatriu and multiplies with
''' MultiplicarVectorAmbMatriu to get node rotations, which it turns into final end moments and
''' reactions. These per-span tables are fields shared by all methods, and m_MatricialCalculat
''' records that they are filled, so CalcularMomentEnQualsevolPuntDeLaBiga runs the analysis only
''' when needed. The two stress methods work apart from this, on a moment table passed in by the
''' caller.
''' </summary>
Public Class CBiga
    ''' <summary>
    ''' Span collection that every calculation reads; spans are addressed by position from 0 through
    ''' EntrarDinsDeLaColeccioDeTrams.
    ''' </summary>
    Private m_ColTrams As New CColTrams
    Private m_Tram As New CTram 'seria un element de la coleció de trams
    Private m_MatriuDeMomentsACausaDelPesPropi(1, 1) As Double
    Private m_MatriuDeTensionsFibresSuperiorsPelPesPropi(1, 1) As Double
    Private m_MatriuDeTensionsFibresInferiorsPelPesPropi(1, 1) As Double
    ''' <summary>
    ''' Like the other per-span tables below, this one gets one row per span when
    ''' PrimerNusIUltimEnVoladis resizes it. Column 0 repeats the span index as a Double and column
    ''' 1 holds the value, so row i always describes span i.
    ''' </summary>
    Private m_MatriuLongitudCadaTram(1, 1) As Double 'numero de tram, longitud
    Private m_MatriuRigidesaCadaTram(1, 1) As Double 'numero de tram, rigidesa
    Private m_MatriuMEPDretCadaTram(1, 1) As Double 'numero de tram, Momment d'encastamentperfecte del nus dret
    Private m_MatriuMEPEsquerraCadaTram(1, 1) As Double 'numero de tram, Momment d'encastamentperfecte del nus esquerre
    ''' <summary>
    ''' Each final end moment is the fixed-end moment plus the moment caused by the node rotations;
    ''' both ends of the first and last spans get nothing added.
    ''' </summary>
    Private m_MatriuMEFinalDretCadaTram(1, 1) As Double 'numero de tram, Momment final del nus dret
    Private m_MatriuMEFinalEsquerraCadaTram(1, 1) As Double 'numero de tram, Momment final del nus esquerre
    Private m_MatriuReaccioDretaCadaTram(1, 1) As Double 'numero de tram, Reaccion del nus dret
    Private m_MatriuReaccioEsquerraCadaTram(1, 1) As Double 'numero de tram, Reaccion del nus esquerre
    ''' <summary>
    ''' Computed from the final end moments; the free left end of the first span and the free right
    ''' end of the last span get 0.
    ''' </summary>
    Private m_MatriuReaccioFinalDretaCadaTram(1, 1) As Double 'numero de tram, Reaccion final del nus dret
    Private m_MatriuReaccioFinalEsquerraCadaTram(1, 1) As Double 'numero de tram, Reaccion final del nus esquerre
    ''' <summary>
    ''' Column 1 is used as the uniform load q in the q*L and q*a^2/2 terms of the reaction and
    ''' moment formulas.
    ''' </summary>
    Private m_MatriuCarregaDistribuidaCadaTram(1, 1) As Double 'numero de tram, Carrega Distribuida nom especificada en biga
    ''' <summary>
    ''' Load vector with one entry per node between two spans (N-1 entries for N spans), holding the
    ''' negated sum of the fixed-end moments that meet at that node.
    ''' </summary>
    Private m_VectorSolicitacio(1) As Double
    ''' <summary>
    ''' Square stiffness matrix over those N-1 node rotations, built from the 4EI/L and 2EI/L terms
    ''' of the spans that are not cantilevers.
    ''' </summary>
    Private m_MatriuDeRigidesa(1, 1) As Double
    ''' <summary>
    ''' Maps node rotations to the end moments of the interior spans: two rows per span (left end,
    ''' right end), giving 2*(N-2) rows by N-1 columns.
    ''' </summary>
    Private m_MatriuDeRigidesaGeneral(1, 1) As Double
    ''' <summary>
    ''' Filled by InversaMatriu; its bounds follow m_MatriuDeRigidesa.
    ''' </summary>
    Private m_MatriuRigidesaInvertida(,) As Double
    ''' <summary>
    ''' Node rotations, the inverse stiffness matrix times the load vector, one per node.
    ''' </summary>
    Private m_VectorResultat(1) As Double
    ''' <summary>
    ''' End moments of the interior spans caused by the rotations, in the row order of
    ''' m_MatriuDeRigidesaGeneral.
    ''' </summary>
    Private m_VectorDeMomentsResultants(1) As Double
    Private m_VectorDeMomentsResultantsDret(1) As Double
    Private m_VectorDeMomentsResultantsEsquerra(1) As Double
    ''' <summary>
    ''' The same moments with two zeros added at each side, so slot 2i is the left end and slot 2i+1
    ''' the right end of span i, cantilevers included.
    ''' </summary>
    Private m_NouVectorDeMomentsResultants(1) As Double
    ''' <summary>
    ''' Set only at the end of PrimerNusIUltimEnVoladis; CalcularMomentEnQualsevolPuntDeLaBiga reads
    ''' it to decide whether to run the analysis first.
    ''' </summary>
    Private m_MatricialCalculat As Boolean = False
    Public Sub New()
        m_ColTrams = New CColTrams
    End Sub
    ''' <summary>
    ''' The setter does not touch m_MatricialCalculat, so CalcularMomentEnQualsevolPuntDeLaBiga
    ''' keeps using the tables from the last analysis until PrimerNusIUltimEnVoladis runs again.
    ''' </summary>
    Public Property EntrarDinsDeLaColeccioDeTrams() As CColTrams
        Get
            Return m_ColTrams
        End Get
        Set(ByVal Valor As CColTrams)
            m_ColTrams = Valor
        End Set
    End Property
    'Aquest mètoode rep per paràmetre la variable de la matriu que es vol trobar la seva invertida
    'i retorna la seva inversa.Aquest mètode el faig servir en ocasions en que necessito informació
    Public Sub InversaMatriu(ByVal MatriuOrigen(,) As Double, ByRef MatriuInvertida(,) As Double)
        Dim CanviTransitori As Double
        Dim CanviTransitori2 As Double
        Dim C2 As Long
        Dim FilaQueTeUnValor As Long
        Dim ContinuarCercantValorDiferentDeZero As Boolean
        Dim i As Long
        Dim j As Long
        Dim Sumatori1 As Double
        Dim Sumatori2 As Double
        Dim k As Long
        Dim l As Long
        Dim MatriuCalculadora(,) As Double
        Dim MatriuCopiaOrigen(,) As Double

        Dim Valor As Long
        ' Only the first dimension is read, so the input must be square; all three work arrays get
        ' the same bounds.
        Dim Dimensio As Long = UBound(MatriuOrigen, 1)
        ReDim MatriuCalculadora(Dimensio, Dimensio)
        ReDim MatriuCopiaOrigen(Dimensio, Dimensio)
        ReDim MatriuInvertida(Dimensio, Dimensio)
        With MatriuOrigen
            ' The working copy takes all the eliminations, so the caller's MatriuOrigen is never
            ' written.
            For j = 0 To Dimensio
                For k = 0 To Dimensio
                    MatriuCopiaOrigen(j, k) = MatriuOrigen(j, k)
                Next
            Next
            ' Builds the identity; ReDim has already left every other entry at zero.
            For j = 0 To Dimensio
                For k = 0 To Dimensio
                    If j = k Then MatriuCalculadora(j, k) = 1
                Next
            Next
            ' Forward pass: for each column j, make sure the pivot is non-zero, then clear every
            ' entry below it.
            For j = 0 To Dimensio
                FilaQueTeUnValor = j
                C2 = j
                ' On a zero pivot, walk down column j for the first row with a non-zero entry, and
                ' stop once the flag is set. The matrix must be invertible for such a row to
                ' exist.
                Do While MatriuCopiaOrigen(j, j) = 0 And FilaQueTeUnValor <= Dimensio And ContinuarCercantValorDiferentDeZero = False
                    If MatriuCopiaOrigen(C2, j) <> 0 Then
                        FilaQueTeUnValor = C2
                        ContinuarCercantValorDiferentDeZero = True
                    Else
                        C2 = C2 + 1
                    End If
                Loop
                    ' Swaps row j with the row found, in both matrices. When the pivot was already
                    ' non-zero, FilaQueTeUnValor equals j and the swap changes nothing.
                    For l = 0 To Dimensio
                        CanviTransitori = MatriuCopiaOrigen(FilaQueTeUnValor, l)
                        CanviTransitori2 = MatriuCalculadora(FilaQueTeUnValor, l)
                        MatriuCopiaOrigen(FilaQueTeUnValor, l) = MatriuCopiaOrigen(j, l)
                        MatriuCalculadora(FilaQueTeUnValor, l) = MatriuCalculadora(j, l)
                        MatriuCopiaOrigen(j, l) = CanviTransitori
                        MatriuCalculadora(j, l) = CanviTransitori2
                    Next
                ' Reset so the search for the next column starts fresh.
                ContinuarCercantValorDiferentDeZero = False
                ' Both ratio terms are read before the loop over l because that loop overwrites
                ' entry (k, j); the same multiple of row j is removed from the companion so it
                ' records the operation.
                For k = j + 1 To Dimensio
                    Sumatori1 = MatriuCopiaOrigen(j, j)
                    Sumatori2 = MatriuCopiaOrigen(k, j)
                    For l = 0 To Dimensio
                        MatriuCopiaOrigen(k, l) = MatriuCopiaOrigen(k, l) - MatriuCopiaOrigen(j, l) * Sumatori2 / Sumatori1
                        MatriuCalculadora(k, l) = MatriuCalculadora(k, l) - MatriuCalculadora(j, l) * Sumatori2 / Sumatori1
                    Next
                Next
            Next
            'Crec que hauria de començar per l'element de dalt a l'esquerra
            'diagonalitzem la matriu
            'amb els zeros debaix de la diagonal
            For j = Dimensio To 1 Step -1 'AQUI ERA 2 i ha de ser 1
                FilaQueTeUnValor = j
                C2 = j
                ' Same zero-pivot search as the forward pass, but moving upward from row j.
                Do While MatriuCopiaOrigen(j, j) = 0 And FilaQueTeUnValor + j > 0 And ContinuarCercantValorDiferentDeZero = False
                    If MatriuCopiaOrigen(C2, j) <> 0 Then
                        FilaQueTeUnValor = C2
                        ContinuarCercantValorDiferentDeZero = True
                    Else
                        C2 = C2 - 1
                    End If
                Loop
                For l = 0 To Dimensio
                    CanviTransitori = MatriuCopiaOrigen(FilaQueTeUnValor, l)
                    CanviTransitori2 = MatriuCalculadora(FilaQueTeUnValor, l)
                    MatriuCopiaOrigen(FilaQueTeUnValor, l) = MatriuCopiaOrigen(j, l)
                    MatriuCalculadora(FilaQueTeUnValor, l) = MatriuCalculadora(j, l)
                    MatriuCopiaOrigen(j, l) = CanviTransitori
                    MatriuCalculadora(j, l) = CanviTransitori2
                Next
                ContinuarCercantValorDiferentDeZero = False
                ' Ratios are again taken before the inner loop, since that loop rewrites (k, j).
                For k = j - 1 To 0 Step -1
                    Sumatori1 = MatriuCopiaOrigen(j, j)
                    Sumatori2 = MatriuCopiaOrigen(k, j)
                    For l = Dimensio To 0 Step -1
                        MatriuCopiaOrigen(k, l) = MatriuCopiaOrigen(k, l) - MatriuCopiaOrigen(j, l) * Sumatori2 / Sumatori1
                        MatriuCalculadora(k, l) = MatriuCalculadora(k, l) - MatriuCalculadora(j, l) * Sumatori2 / Sumatori1
                    Next
                Next
            Next
            'Fem 1 els valors de la matriu diagonal de la matriu original
            'per poder establir que la inversa d'aquesta matriu diagonal
            'és pot calcular com 1 entre 1 més la inversa d'aquesta matriu
            'diagonal.
            'Com que el valor de la matriu invertida entre el valor de
            'l'original = 1 dividirem tots els valors de la part
            'composada de 0 i 1 entre el primer
            For j = 0 To Dimensio
                For l = 0 To Dimensio
                    MatriuCalculadora(j, l) = MatriuCalculadora(j, l) / MatriuCopiaOrigen(j, j)
                Next
            Next

            ' The caller's array now refers to the companion matrix.
            MatriuInvertida = MatriuCalculadora
        End With
    End Sub
    ''' <summary>
    ''' Matrix times vector: entry Fila is the sum over Columna of MatriuAMultiplicar(Fila, Columna)
    ''' * VectorAMultiplicar(Columna). The result has one entry per matrix row, and the matrix needs
    ''' at least as many columns as the vector has entries. Example: [[1,2],[3,4]] times [5,6] gives
    ''' [17,39].
    ''' </summary>
    Public Sub MultiplicarVectorAmbMatriu(ByVal VectorAMultiplicar() As Double, ByVal MatriuAMultiplicar(,) As Double, ByRef VectorResultat() As Double)
        Dim Fila, Columna, Filamay, Columnamay As Integer
        Filamay = UBound(MatriuAMultiplicar, 1)
        Columnamay = UBound(VectorAMultiplicar, 1)
        Dim Sumatori As Double
        ' Sums build up in a new zeroed array that is handed over at the end, so the output starts
        ' from zero whatever the caller passes in.
        Dim VECPSEUDO(Filamay) As Double
        ReDim VectorResultat(Filamay)
        For Fila = 0 To Filamay
            For Columna = 0 To Columnamay
                Sumatori = VectorAMultiplicar(Columna) * MatriuAMultiplicar(Fila, Columna)
                VECPSEUDO(Fila) = VECPSEUDO(Fila) + Sumatori
            Next
        Next
        VectorResultat = VECPSEUDO
    End Sub
    ''' <summary>
    ''' Chooses the analysis from the first span's PrimerNusVoladis and the last span's
    ''' UltimNusVoladis; when both are True it runs PrimerNusIUltimEnVoladis. The collection needs
    ''' at least one span, since the last span is read at index NombreTrams - 1.
    ''' </summary>
    Public Sub Matricial()
        Dim NombreTrams As Integer
        NombreTrams = EntrarDinsDeLaColeccioDeTrams.ComptarNumeroDeTrams
        If EntrarDinsDeLaColeccioDeTrams(0).PrimerNusVoladis = True And EntrarDinsDeLaColeccioDeTrams(NombreTrams - 1).UltimNusVoladis = True Then
            PrimerNusIUltimEnVoladis()
        End If
        If EntrarDinsDeLaColeccioDeTrams(0).PrimerNusVoladis = False And EntrarDinsDeLaColeccioDeTrams(NombreTrams - 1).UltimNusVoladis = True Then
        End If
        If EntrarDinsDeLaColeccioDeTrams(0).PrimerNusVoladis = True And EntrarDinsDeLaColeccioDeTrams(NombreTrams - 1).UltimNusVoladis = False Then
        End If
        If EntrarDinsDeLaColeccioDeTrams(0).PrimerNusVoladis = False And EntrarDinsDeLaColeccioDeTrams(NombreTrams - 1).UltimNusVoladis = False Then
        End If
    End Sub
    ''' <summary>
    ''' Analysis for a beam whose first and last spans are cantilevers, so the unknowns are the
    ''' rotations of the N-1 nodes between the N spans. The steps run in order: gather per-span
    ''' data, build the load vector and stiffness matrix, solve for rotations, turn them into
    ''' interior-span end moments, add these to the fixed-end moments, then derive reactions. Every
    ''' field it fills is resized here first, so earlier results are discarded.
    ''' </summary>
    Public Sub PrimerNusIUltimEnVoladis()
        Dim indexTram As Integer
        Dim indexcolumnes As Integer
        Dim NombreTrams As Integer
        NombreTrams = EntrarDinsDeLaColeccioDeTrams.ComptarNumeroDeTrams
        'numero total de trams
        Dim TotalTrams As Integer
        'actualitzo el total de tens per comptar, nus i cargolins
        TotalTrams = NombreTrams + 1
        ReDim m_MatriuLongitudCadaTram(NombreTrams - 1, 1)
        ReDim m_MatriuCarregaDistribuidaCadaTram(NombreTrams - 1, 1)
        ReDim m_MatriuMEPEsquerraCadaTram(NombreTrams - 1, 1)
        ReDim m_MatriuMEPDretCadaTram(NombreTrams - 1, 1)
        ReDim m_MatriuReaccioEsquerraCadaTram(NombreTrams - 1, 1)
        ReDim m_MatriuReaccioDretaCadaTram(NombreTrams - 1, 1)
        ' N-1 nodes between spans, so the upper bound is TotalTrams - 3, which equals NombreTrams
        ' - 2.
        ReDim m_VectorSolicitacio(TotalTrams - 3)
        ReDim m_MatriuDeRigidesa(NombreTrams - 2, NombreTrams - 2)
        ' Two rows per interior span (spans 1 to N-2) and one column per node, giving upper bounds
        ' 2*(N-2)-1 and N-2.
        ReDim m_MatriuDeRigidesaGeneral((NombreTrams - 2) * 2 - 1, NombreTrams - 2)
        ReDim m_MatriuMEFinalEsquerraCadaTram(NombreTrams - 1, 1)
        ReDim m_MatriuMEFinalDretCadaTram(NombreTrams - 1, 1)
        ReDim m_VectorDeMomentsResultantsDret(NombreTrams - 1)
        ReDim m_VectorDeMomentsResultantsEsquerra(NombreTrams - 1)
        ReDim m_MatriuReaccioFinalDretaCadaTram(NombreTrams - 1, 1)
        ReDim m_MatriuReaccioFinalEsquerraCadaTram(NombreTrams - 1, 1)
        ' Caches each span's length, load, fixed-end moments and reactions once; everything after
        ' this reads only the tables.
        For indexTram = 0 To NombreTrams - 1
            m_MatriuLongitudCadaTram(indexTram, 0) = indexTram
            m_MatriuLongitudCadaTram(indexTram, 1) = EntrarDinsDeLaColeccioDeTrams(indexTram).CalcularLongitudTram()
            m_MatriuCarregaDistribuidaCadaTram(indexTram, 0) = indexTram
            m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) = EntrarDinsDeLaColeccioDeTrams(indexTram).CalcularCarregaLineal
            m_MatriuMEPEsquerraCadaTram(indexTram, 0) = indexTram
            m_MatriuMEPEsquerraCadaTram(indexTram, 1) = EntrarDinsDeLaColeccioDeTrams(indexTram).CalcularMomentEncastamentPerfecteNusEsquerra()
            m_MatriuMEPDretCadaTram(indexTram, 0) = indexTram
            m_MatriuMEPDretCadaTram(indexTram, 1) = EntrarDinsDeLaColeccioDeTrams(indexTram).CalcularMomentEncastamentPerfecteNusDreta()
            m_MatriuReaccioEsquerraCadaTram(indexTram, 0) = indexTram
            m_MatriuReaccioEsquerraCadaTram(indexTram, 1) = EntrarDinsDeLaColeccioDeTrams(indexTram).CalcularReaccioPerfecteNusEsquerra
            m_MatriuReaccioDretaCadaTram(indexTram, 0) = indexTram
            m_MatriuReaccioDretaCadaTram(indexTram, 1) = EntrarDinsDeLaColeccioDeTrams(indexTram).CalcularReaccioPerfecteNusDreta()
        Next
        'omplim la columna del vector de solicitacio
        For indexTram = 0 To TotalTrams - 3
            ' Node i joins the right end of span i and the left end of span i+1. Example:
            ' fixed-end moments 25 and -40 give a load of 15.
            m_VectorSolicitacio(indexTram) = m_MatriuMEPDretCadaTram(indexTram, 1) + m_MatriuMEPEsquerraCadaTram(indexTram + 1, 1)
            m_VectorSolicitacio(indexTram) = -m_VectorSolicitacio(indexTram)
        Next
        For indexTram = 0 To NombreTrams - 2
            'omplim la columna corresponent a la matriu de rigidesa només
            If indexTram = 0 Then
                For indexcolumnes = 0 To NombreTrams - 2
                    If indexcolumnes = 0 Then
                        ' Node 0 sits at the right of cantilever span 0, so only span 1
                        ' contributes.
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    ElseIf indexcolumnes = 1 Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    Else
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 0
                    End If
                Next
            End If
            If indexTram = 1 Then
                For indexcolumnes = 0 To NombreTrams - 2
                    If indexcolumnes = 0 Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                    ElseIf indexcolumnes = 1 Then
                        ' Diagonal term: node 1 lies between spans 1 and 2, so their stiffnesses
                        ' add.
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1)) + 4 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    ElseIf indexcolumnes = 2 Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    Else
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 0
                    End If
                Next
            End If
            'aqui comença una mica lio.He d'omplir totes les columnes
            'que representen els nusos interiors
            If indexTram > 1 And indexTram < NombreTrams - 2 Then
                Dim multiplicardorfila As Integer
                multiplicardorfila = indexTram - 2
                For indexcolumnes = 0 To NombreTrams - 2
                    If indexcolumnes = (1 + multiplicardorfila) Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                    ElseIf indexcolumnes = (2 + multiplicardorfila) Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1)) + 4 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    ElseIf indexcolumnes = (3 + multiplicardorfila) Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    Else
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 0
                    End If
                Next
            End If
            'ara el penúltim element
            If indexTram = NombreTrams - 2 Then
                For indexcolumnes = 0 To NombreTrams - 2
                    If indexcolumnes = NombreTrams - 2 Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                    ElseIf indexcolumnes = NombreTrams - 3 Then
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                    Else
                        m_MatriuDeRigidesa(indexTram, indexcolumnes) = 0
                    End If
                Next
            End If
        Next
        ' After this, m_VectorResultat holds one rotation per node.
        InversaMatriu(m_MatriuDeRigidesa, m_MatriuRigidesaInvertida)
        MultiplicarVectorAmbMatriu(m_VectorSolicitacio, m_MatriuRigidesaInvertida, m_VectorResultat)
        ' For each interior span s, this pass fills row 2s-2 (left end) and row 2s-1 (right end)
        ' with 4k,2k and 2k,4k at the columns of nodes s-1 and s. Each end moment is then 4k times
        ' its own node rotation plus 2k times the other. Span 1 is filled at indexTram = 0, so
        ' with more than three spans indexTram = 1 matches no block.
        For indexTram = 0 To NombreTrams - 2
            If indexTram = 0 Then
                For indexcolumnes = 0 To NombreTrams - 2
                    If indexcolumnes = 0 Then
                        m_MatriuDeRigidesaGeneral(indexTram, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                        m_MatriuDeRigidesaGeneral(indexTram + 1, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    ElseIf indexcolumnes = 1 Then
                        m_MatriuDeRigidesaGeneral(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                        m_MatriuDeRigidesaGeneral(indexTram + 1, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram + 1).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram + 1, 1))
                    Else
                        m_MatriuDeRigidesaGeneral(indexTram, indexcolumnes) = 0
                        m_MatriuDeRigidesaGeneral(indexTram + 1, indexcolumnes) = 0
                    End If
                Next
            End If
            'ara per la resta d'elements
            If indexTram > 1 And indexTram < NombreTrams - 2 Then
                'tenim un nus
                'hem de buscar les files per veure quina se'ns queda inscrita
                Dim multipquestededesalt As Integer
                multipquestededesalt = indexTram - 1
                For indexcolumnes = 0 To NombreTrams - 2
                    If indexcolumnes = (0 + multipquestededesalt) Then
                        m_MatriuDeRigidesaGeneral(2 * indexTram - 2, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                        m_MatriuDeRigidesaGeneral(2 * indexTram - 1, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                    ElseIf indexcolumnes = (1 + multipquestededesalt) Then
                        m_MatriuDeRigidesaGeneral(2 * indexTram - 2, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                        m_MatriuDeRigidesaGeneral(2 * indexTram - 1, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                    Else
                        m_MatriuDeRigidesaGeneral(2 * indexTram - 2, indexcolumnes) = 0
                        m_MatriuDeRigidesaGeneral(2 * indexTram - 1, indexcolumnes) = 0
                    End If
                Next
            End If
            'ara per als dos últims
            If indexTram >= NombreTrams - 2 Then
                ' With three spans or fewer the only interior span is span 1, and the indexTram =
                ' 0 block has already filled both of its rows and both node columns. Jumping
                ' straight to the product keeps the last-spans block from writing the same span
                ' again.
                If (NombreTrams - 1) <= 2 Then
                    GoTo omitircalcul
                End If
                If indexTram = NombreTrams - 2 Then
                    For indexcolumnes = 0 To NombreTrams - 2
                        If indexcolumnes = NombreTrams - 2 Then
                            m_MatriuDeRigidesaGeneral(2 * indexTram - 2, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                            m_MatriuDeRigidesaGeneral(2 * indexTram - 1, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                        ElseIf indexcolumnes = NombreTrams - 3 Then
                            m_MatriuDeRigidesaGeneral(2 * indexTram - 2, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                            m_MatriuDeRigidesaGeneral(2 * indexTram - 1, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                        Else
                            m_MatriuDeRigidesaGeneral(2 * indexTram - 2, indexcolumnes) = 0
                            m_MatriuDeRigidesaGeneral(2 * indexTram - 1, indexcolumnes) = 0
                        End If
                    Next
                End If
            Else
                If indexTram > NombreTrams - 2 Then
                    For indexcolumnes = 0 To NombreTrams - 2
                        If indexcolumnes = NombreTrams - 2 Then
                            m_MatriuDeRigidesaGeneral(indexTram, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                            m_MatriuDeRigidesaGeneral(indexTram + 1, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                        ElseIf indexcolumnes = NombreTrams - 3 Then
                            m_MatriuDeRigidesaGeneral(indexTram, indexcolumnes) = 4 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                            m_MatriuDeRigidesaGeneral(indexTram + 1, indexcolumnes) = 2 * EntrarDinsDeLaColeccioDeTrams(indexTram).Formigo.ModulDeformacioLongitudinalFormigoA28Dies * EntrarDinsDeLaColeccioDeTrams(indexTram).Seccio.InerciaY() / (m_MatriuLongitudCadaTram(indexTram, 1))
                        Else
                            m_MatriuDeRigidesaGeneral(indexTram, indexcolumnes) = 0
                            m_MatriuDeRigidesaGeneral(indexTram + 1, indexcolumnes) = 0
                        End If
                    Next
                End If
            End If
        Next
omitircalcul:
        ' Gives two end moments per interior span, in the row order above.
        MultiplicarVectorAmbMatriu(m_VectorResultat, m_MatriuDeRigidesaGeneral, m_VectorDeMomentsResultants)
        Dim elementsvectordenous As Integer
        ' 2*(N-2) entries plus four padding slots gives upper bound 2N-1, that is two slots per
        ' span. Example: with N = 3, [m0, m1] becomes [0, 0, m0, m1, 0, 0].
        elementsvectordenous = UBound(m_VectorDeMomentsResultants, 1) + 4
        'calculem els momenst finals als vectors de moments
        ReDim m_NouVectorDeMomentsResultants(elementsvectordenous)
        For indexTram = 0 To elementsvectordenous
            ' Slots 0 and 1 (span 0) and the last two slots (span N-1) stay zero; every other slot
            ' takes the moment two places earlier.
            If indexTram > 1 And indexTram < elementsvectordenous - 1 Then
                m_NouVectorDeMomentsResultants(indexTram) = m_VectorDeMomentsResultants(indexTram - 2)
            Else
                m_NouVectorDeMomentsResultants(indexTram) = 0
            End If
        Next
        'construim els vectors de moments finals en esquerra i dreta
        elementsvectordenous = UBound(m_NouVectorDeMomentsResultants, 1)
        Dim trams1, trams2 As Integer
        trams1 = 0
        trams2 = 0
        ' Even slots go to left ends and odd slots to right ends, in span order, so trams1 and
        ' trams2 each count up to N.
        For indexTram = 0 To elementsvectordenous
            Dim color As Double
            color = indexTram Mod 2
            If color = 0 Then
                m_MatriuMEFinalEsquerraCadaTram(trams1, 0) = m_MatriuMEPEsquerraCadaTram(trams1, 0)
                m_MatriuMEFinalEsquerraCadaTram(trams1, 1) = m_MatriuMEPEsquerraCadaTram(trams1, 1) + m_NouVectorDeMomentsResultants(indexTram)
                trams1 = trams1 + 1
            Else
                m_MatriuMEFinalDretCadaTram(trams2, 0) = m_MatriuMEPDretCadaTram(trams2, 0)
                m_MatriuMEFinalDretCadaTram(trams2, 1) = m_MatriuMEPDretCadaTram(trams2, 1) + m_NouVectorDeMomentsResultants(indexTram)
                trams2 = trams2 + 1
            End If
        Next
        ' Upper bound N-1, the index of the last span.
        elementsvectordenous = UBound(m_MatriuMEFinalDretCadaTram, 1)

        'Desde 0
        For indexTram = 0 To elementsvectordenous
            ' The first span is a cantilever: no reaction at its free left end, and its right
            ' reaction is q*L plus MEFinalDret/L.
            If indexTram = 0 Then
                'És el primer element
                m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 0) = m_MatriuReaccioEsquerraCadaTram(indexTram, 0)
                m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 1) = 0
                'La reaccio final Dreta
                m_MatriuReaccioFinalDretaCadaTram(indexTram, 0) = m_MatriuReaccioDretaCadaTram(indexTram, 0)
                m_MatriuReaccioFinalDretaCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) + m_MatriuMEFinalDretCadaTram(indexTram, 1) / m_MatriuLongitudCadaTram(indexTram, 1)
            Else
                ' Interior spans: each end starts from q*L/2, shifted by (larger |M| - smaller
                ' |M|)/L toward the end with the larger absolute moment, so the two still add to
                ' q*L. Example: q = 10, L = 6, |Mleft| = 20, |Mright| = 38 give 27 on the left and
                ' 33 on the right; equal moments leave 30 and 30.
                If indexTram > 0 And indexTram < elementsvectordenous Then
                    If System.Math.Abs(m_MatriuMEFinalEsquerraCadaTram(indexTram, 1)) < System.Math.Abs(m_MatriuMEFinalDretCadaTram(indexTram, 1)) Then
                        m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 0) = m_MatriuReaccioEsquerraCadaTram(indexTram, 0)
                        m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) / 2 - (System.Math.Abs(m_MatriuMEFinalDretCadaTram(indexTram, 1)) - System.Math.Abs(m_MatriuMEFinalEsquerraCadaTram(indexTram, 1))) / m_MatriuLongitudCadaTram(indexTram, 1)
                        m_MatriuReaccioFinalDretaCadaTram(indexTram, 0) = m_MatriuReaccioDretaCadaTram(indexTram, 0)
                        m_MatriuReaccioFinalDretaCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) / 2 + (System.Math.Abs(m_MatriuMEFinalDretCadaTram(indexTram, 1)) - System.Math.Abs(m_MatriuMEFinalEsquerraCadaTram(indexTram, 1))) / m_MatriuLongitudCadaTram(indexTram, 1)
                    ElseIf System.Math.Abs(m_MatriuMEFinalEsquerraCadaTram(indexTram, 1)) > System.Math.Abs(m_MatriuMEFinalDretCadaTram(indexTram, 1)) Then
                        m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 0) = m_MatriuReaccioEsquerraCadaTram(indexTram, 0)
                        m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) / 2 + (System.Math.Abs(m_MatriuMEFinalEsquerraCadaTram(indexTram, 1)) - System.Math.Abs(m_MatriuMEFinalDretCadaTram(indexTram, 1))) / m_MatriuLongitudCadaTram(indexTram, 1)
                        m_MatriuReaccioFinalDretaCadaTram(indexTram, 0) = m_MatriuReaccioDretaCadaTram(indexTram, 0)
                        m_MatriuReaccioFinalDretaCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) / 2 - (System.Math.Abs(m_MatriuMEFinalEsquerraCadaTram(indexTram, 1)) - System.Math.Abs(m_MatriuMEFinalDretCadaTram(indexTram, 1))) / m_MatriuLongitudCadaTram(indexTram, 1)
                    Else
                        m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 0) = m_MatriuReaccioEsquerraCadaTram(indexTram, 0)
                        m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) / 2
                        m_MatriuReaccioFinalDretaCadaTram(indexTram, 0) = m_MatriuReaccioDretaCadaTram(indexTram, 0)
                        m_MatriuReaccioFinalDretaCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) / 2
                    End If
                Else
                    'és el darrer element
                    m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 0) = m_MatriuReaccioEsquerraCadaTram(indexTram, 0)
                    ' The last span mirrors the first: the left reaction is q*L minus
                    ' MEFinalEsquerra/L, and the free right end gets 0.
                    m_MatriuReaccioFinalEsquerraCadaTram(indexTram, 1) = m_MatriuCarregaDistribuidaCadaTram(indexTram, 1) * m_MatriuLongitudCadaTram(indexTram, 1) - m_MatriuMEFinalEsquerraCadaTram(indexTram, 1) / m_MatriuLongitudCadaTram(indexTram, 1)
                    'Ara fem la reaccio final dreta
                    m_MatriuReaccioFinalDretaCadaTram(indexTram, 0) = m_MatriuReaccioDretaCadaTram(indexTram, 0)
                    m_MatriuReaccioFinalDretaCadaTram(indexTram, 1) = 0
                End If
            End If
        Next
        ' Reached only after every table is filled.
        m_MatricialCalculat = True
    End Sub
    ''' <summary>
    ''' Bending moment at CoordenadaX along the beam. It runs Matricial first when no results are
    ''' stored, finds the span holding the point, then applies statics from one end of that span: M
    ''' = R*a - Mend - q*a^2/2. Example: R = 27, Mend = 20, q = 10 and a = 3 give 81 - 20 - 45 = 16.
    ''' </summary>
    Public Function CalcularMomentEnQualsevolPuntDeLaBiga(ByVal CoordenadaX As Double) As Double
        If m_MatricialCalculat = False Then
            Matricial()
        End If
        Dim k As Integer
        Dim interval As Integer
        Dim NombreTrams As Integer = EntrarDinsDeLaColeccioDeTrams.ComptarNumeroDeTrams
        Dim UltimIndexTram As Integer = NombreTrams - 1
        ' Smallest positive distance found so far from CoordenadaX up to a span end; it starts
        ' huge so the first span ending past the point is taken.
        Dim Z As Double = 10 ^ 20
        ' A point on a shared node goes to the span on its right, and the beam's start and end go
        ' to the first and last spans. Otherwise the span whose end lies nearest above the point
        ' wins, and the strict < keeps the earlier span on ties. Example with spans [0,2], [2,8],
        ' [8,10]: x = 5 gives span 1, x = 2 gives span 1, x = 10 gives span 2.
        For k = 0 To UltimIndexTram
            If k >= 0 And k < UltimIndexTram Then
                If EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal = CoordenadaX And EntrarDinsDeLaColeccioDeTrams(k + 1).CoordenadaXInicial = CoordenadaX Then
                    interval = k + 1
                    Exit For
                ElseIf EntrarDinsDeLaColeccioDeTrams(0).CoordenadaXInicial = CoordenadaX Then
                    interval = 0
                    Exit For
                ElseIf EntrarDinsDeLaColeccioDeTrams(UltimIndexTram).CoordenadaXFinal = CoordenadaX Then
                    interval = UltimIndexTram
                    Exit For
                ElseIf CoordenadaX < EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal Then
                    If (EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal - CoordenadaX) < Z Then
                        interval = k
                        Z = (EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal - CoordenadaX)
                    End If
                End If
            End If
            ' The last span is checked on its own, since it has no span k + 1 to compare with.
            If k = UltimIndexTram Then
                If EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXInicial = CoordenadaX Then
                    interval = k
                    Exit For
                ElseIf EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal = CoordenadaX Then
                    interval = k
                    Exit For
                ElseIf CoordenadaX < EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal Then
                    If (EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal - CoordenadaX) < Z Then
                        interval = k
                        Z = (EntrarDinsDeLaColeccioDeTrams(k).CoordenadaXFinal - CoordenadaX)
                    End If
                End If
            End If
        Next
        Dim LongitudGlobal As Double
        Dim LongitudLocal As Double
        ' In the last span, a is measured back from the right end and the right-end reaction and
        ' moment are used. In every other span, a runs from the left end with the left-end values.
        If interval = UltimIndexTram Then
            LongitudGlobal = EntrarDinsDeLaColeccioDeTrams(interval).CoordenadaXFinal - EntrarDinsDeLaColeccioDeTrams(interval).CoordenadaXInicial
            LongitudLocal = LongitudGlobal - (CoordenadaX - EntrarDinsDeLaColeccioDeTrams(interval).CoordenadaXInicial)
            Return m_MatriuReaccioFinalDretaCadaTram(interval, 1) * LongitudLocal - m_MatriuMEFinalDretCadaTram(interval, 1) - m_MatriuCarregaDistribuidaCadaTram(interval, 1) * LongitudLocal ^ 2 / 2
        Else
            LongitudLocal = CoordenadaX - EntrarDinsDeLaColeccioDeTrams(interval).CoordenadaXInicial
            Return m_MatriuReaccioFinalEsquerraCadaTram(interval, 1) * LongitudLocal - m_MatriuMEFinalEsquerraCadaTram(interval, 1) - m_MatriuCarregaDistribuidaCadaTram(interval, 1) * LongitudLocal ^ 2 / 2
        End If
    End Function
    ''' <summary>
    ''' Top-fibre stresses from a moment table: column 0 is copied and column 1 becomes -M /
    ''' (Inercia / CentreDeGravetat). So CentreDeGravetat is taken as the distance from the top
    ''' fibre to the centroid, and a positive moment gives a negative stress. The table is kept in
    ''' the field and the caller's array is set to that same array. Example: Inercia = 0.01,
    ''' CentreDeGravetat = 0.2 and M = 10 give a modulus of 0.05 and a stress of -200.
    ''' </summary>
    Public Sub CalcularTensionsFibresSuperiorsPelPesPropi(ByRef MatriuDeTensionsFibresSuperiorsPelPesPropi(,) As Double, ByVal Inercia As Double, ByVal CentreDeGravetat As Double, ByVal AreaSeccio As Double, ByVal MatriuDeMomentsACausaDelPesPropi(,) As Double)
        Dim j As Integer
        Dim i As Integer
        Dim Coeficientecon1 As Double
        Dim SeccioPVC80 As New Clase_Seccio.CSeccio
        ' Output has as many rows as the input table and two columns.
        i = UBound(MatriuDeMomentsACausaDelPesPropi, 1)
        ReDim m_MatriuDeTensionsFibresSuperiorsPelPesPropi(i, 1)
        ReDim MatriuDeTensionsFibresSuperiorsPelPesPropi(i, 1)
        Coeficientecon1 = Inercia / CentreDeGravetat
        For j = 0 To i
            m_MatriuDeTensionsFibresSuperiorsPelPesPropi(j, 0) = MatriuDeMomentsACausaDelPesPropi(j, 0)
            m_MatriuDeTensionsFibresSuperiorsPelPesPropi(j, 1) = -(MatriuDeMomentsACausaDelPesPropi(j, 1) / Coeficientecon1)
        Next
        MatriuDeTensionsFibresSuperiorsPelPesPropi = m_MatriuDeTensionsFibresSuperiorsPelPesPropi
    End Sub
    ''' <summary>
    ''' Bottom-fibre counterpart: the distance is AlçadaSeccio - CentreDeGravetat and the sign is
    ''' kept, so a positive moment gives a positive stress. Example: Inercia = 0.01, AlçadaSeccio =
    ''' 0.5, CentreDeGravetat = 0.2 and M = 10 give a modulus of 0.01 / 0.3 and a stress of 300.
    ''' </summary>
    Public Sub CalcularTensionsFibresInferiorsPelPesPropi(ByRef MatriuDeTensionsFibresInferiorsPelPesPropi(,) As Double, ByVal Inercia As Double, ByVal CentreDeGravetat As Double, ByVal AreaSeccio As Double, ByVal AlçadaSeccio As Double, ByVal MatriuDeMomentsACausaDelPesPropi(,) As Double)
        Dim j As Integer
        Dim Coeficientecon1 As Double
        Dim i As Integer
        Dim SeccioPVC80 As New Clase_Seccio.CSeccio
        i = UBound(MatriuDeMomentsACausaDelPesPropi, 1)
        ReDim m_MatriuDeTensionsFibresInferiorsPelPesPropi(i, 1)
        ReDim MatriuDeTensionsFibresInferiorsPelPesPropi(i, 1)
        Coeficientecon1 = Inercia / (AlçadaSeccio - CentreDeGravetat)
        For j = 0 To i
            m_MatriuDeTensionsFibresInferiorsPelPesPropi(j, 0) = MatriuDeMomentsACausaDelPesPropi(j, 0)
            m_MatriuDeTensionsFibresInferiorsPelPesPropi(j, 1) = MatriuDeMomentsACausaDelPesPropi(j, 1) / Coeficientecon1
        Next
        ' The caller's array and m_MatriuDeTensionsFibresInferiorsPelPesPropi now refer to the
        ' same table.
        MatriuDeTensionsFibresInferiorsPelPesPropi = m_MatriuDeTensionsFibresInferiorsPelPesPropi
    End Sub
End Class
