' Models a post-tensioning tendon whose profile between neighbouring control points is two
' parabolas joined at an inflection point. From that profile it derives force, loss,
' equivalent-load, moment and fibre-stress tables. Almost every calculation first rebuilds a
' shared X grid: uniform points plus the control points, and the inflection abscissae once the
' wedge-set step has run. It then fills two-column arrays of X and a value, and later steps read
' those arrays by row index. The chain runs grid, Z, slopes, chord and angle sums, friction
' factor, friction force, and wedge-set force found by bisection on a Simpson integral. After that
' come equivalent loads, deferred losses per tram, and moments and stresses. Three flags change
' how the grid is built and never reset, and the loss readers and bottom-fibre stress methods only
' read arrays that an earlier call left behind.
Imports ClasseBiga
Imports ClasseTram
Imports Clase_Seccio

''' <summary>
''' Holds every intermediate table in a field. Methods with ByRef outputs assign the field array to
''' the argument, so the caller and the instance end up naming the same array object rather than a
''' copy, and a later calculation that ReDims the field leaves the caller holding the previous one.
''' </summary>
Public Class CTendo

    ''' <summary>
    ''' Control points with X, Z, slope and inflection fraction. Their collection order is never
    ''' relied on for geometry: neighbours are always found by searching for the nearest X on each
    ''' side.
    ''' </summary>
    Private m_ColPunts As New CColPunts
    Private m_Biga As New CBiga
    Private m_Trams As New CColTram

    ''' <summary>
    ''' Rebuilt by CalcularVectorX at the start of nearly every calculation. Its length sets the row
    ''' count of every table derived from it, so tables from runs with different flags or points can
    ''' differ in size.
    ''' </summary>
    Public m_VectorOnEmmagatzemoElsValorsX(1) As Double                                                     'S'emmagatzemen els valors x dels punts que formen el tendó a la corrresponent coordenada X
    Private m_NombreDePuntsEnQueEsDiscretitzaElTendo As Long                                                'S'ha de mirar amb un punt més que el nombre de punts enquè es discretitza la corba
    Private m_LongitudTotalDeLaProjeccioDelTendoSobreX As Double                                            'S'emmagatzema la longitud de la projecció del tendó sobre l'eix X
    ''' <summary>
    ''' Column 0 holds the grid X and column 1 the tendon height from PosicioZDelTendo. The
    ''' chord-length step reads it by row index, and so do the moment and stress blends.
    ''' </summary>
    Public m_MatriuOnEmmagatzemoElsValorsZ(1, 1) As Double                                                  'AQUESTA SEMPRE TINDRÀ DOS COLUMNES
    ''' <summary>
    ''' Slope at each grid row from PendentDelTendo, filled by CalcularVectorPendent and read by
    ''' index when the local angles are computed.
    ''' </summary>
    Public m_VectorOnEmmagatzemoElsValorsDelsPendents(1) As Double
    ''' <summary>
    ''' Has one entry fewer than the grid. Entry i is the straight chord from grid row i to row i+1.
    ''' </summary>
    Private m_VectorOnEmmagatzemoElsValorsDeLesLongitudsDeCadaTram(1) As Double
    ''' <summary>
    ''' Entry 0 stays 0 from ReDim, and entry i is the sum of all chords before row i, so it is the
    ''' developed length measured from the first grid row.
    ''' </summary>
    Private m_VectorOnEmmagatzemoElsValorsDeLesLongitudsAcumulades(1) As Double
    ''' <summary>
    ''' Arctangent of each grid slope, in radians.
    ''' </summary>
    Private m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsLocals(1) As Double
    ''' <summary>
    ''' Sum of absolute angle changes from the first grid row, so bends in either direction add to
    ''' the friction exponent.
    ''' </summary>
    Private m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsAcumulats(1) As Double
    ''' <summary>
    ''' Grid X with the friction factor, which is 1 at the first row because both accumulated angle
    ''' and length are 0 there.
    ''' </summary>
    Private m_MatriuDeLesPerduesPerFregament(1, 1) As Double                                                  'AQUESTA SEMPRE TINDRÀ DOS COLUMNES
    ''' <summary>
    ''' Jack force times the friction factor at each row. InterpolacioDeLesForcesRemanents
    ''' interpolates this table, and it is rebuilt on each such call.
    ''' </summary>
    Private m_MatriuDeForcesRemanents(1, 1) As Double                                                       'La força en kN
    ''' <summary>
    ''' Forces after friction and wedge set on the grid, with the row after the wedge-set zone
    ''' holding that zone's end X. It is the base for equivalent loads, deferred losses,
    ''' post-tensioning moments and stresses.
    ''' </summary>
    Private m_MatriuDeForcesRemanentsDespresDeTotElFregament(1, 1) As Double
    Private m_MatriuDeForcesRemanentsDespresDeTotElFregament1(1, 1) As Double

    Private m_CoeficientDeFriccioEnCorba As Double                                                          'En rad^-1
    Private m_CoeficientDeFriccioParasitEnRecta As Double                                                   'En metres^-1(és negatiu)
    Private m_ForçaPosttesatInicial As Double
    Private m_NumeroDePartsPerFerSimpson As Long
    Private m_PenetracioDeCuñaSegonsFabricant As Double
    Private m_SeccioArmaduraActiva As Double
    Private m_ModulElasticitatDeLaArmaduraActiva As Double
    Private m_PrecisioIntegral As Double
    Private m_TanPerCentTensioFormigoAlCDGArmaduresActives As Double

    Private m_VectorOnEmmagatzemoElsValorsXDespresDeCalcularTotesLesPerduesPerFregament(1) As Double
    Private m_MatriuDeForcesEquivalents(1, 1) As Double
    ''' <summary>
    ''' Working array for InsertarValorAMatriu. The enlarged table is built here and handed back by
    ''' reference.
    ''' </summary>
    Private m_MatriuAuxiliar(1, 1) As Double
    ''' <summary>
    ''' Working array for InsertarValorAVector, handed back by reference in the same way.
    ''' </summary>
    Private m_VectorAuxiliar(1) As Double
    ''' <summary>
    ''' Grid X with the curvature on the left of each X, later extended with extra rows at points
    ''' where the curvature jumps. Once ForcesEquivalentsActivades is set, its X column becomes the
    ''' grid itself.
    ''' </summary>
    Public m_MatriuDeCurvatures(1, 1) As Double
    Private m_MatriuDeCurvatures1(1, 1) As Double
    ''' <summary>
    ''' When True, CalcularVectorX copies the X column of m_MatriuDeCurvatures instead of building
    ''' the grid from the points. CalcularForcesEquivalents sets it, and no method here clears it.
    ''' </summary>
    Private ForcesEquivalentsActivades As Boolean
    ''' <summary>
    ''' When True, grids built from the points also contain each span's inflection abscissa. It is
    ''' set at the start of CalcularForcesRemanentsTotalsDespresDelFregament and never cleared.
    ''' </summary>
    Private ForcesRemanentsTotalsActivades As Boolean
    ''' <summary>
    ''' When True, InsertarValorAMatriu lets a new row reuse an existing X with a different value
    ''' and places it beside the matching row. CalcularForcesEquivalents sets it.
    ''' </summary>
    Private CurvaturesActivades As Boolean
    ''' <summary>
    ''' Force change from creep, shrinkage and relaxation per row, as stress change times tendon
    ''' area. Negative terms reduce the force.
    ''' </summary>
    Private m_VariacioDePerduesDiferides(1, 1) As Double
    ''' <summary>
    ''' Wedge-set force plus the deferred variation. The total-loss and fpk-ratio methods read this.
    ''' </summary>
    Private m_ForcesFinals(1, 1) As Double
    Private m_MatriuDeTensionsDelFormigoAlCDGArmaduresActives(1, 1) As Double
    Private m_MatriuDeTensionsFibresSuperiorsPelPosttensat(1, 1) As Double
    Private m_MatriuDeTensionsFibresInferiorsPelPosttensat(1, 1) As Double
    Private m_MatriuDeResultatsDeTensions(1, 1) As Double
    Private m_MatriuDeTensionsFibresSuperiorsPelPesPropi(1, 1) As Double
    Private m_MatriuDeTensionsFibresInferiorsPelPesPropi(1, 1) As Double
    Private m_MatriuDeMomentsACausaDelPosttensat(1, 1) As Double
    Private m_MatriuDeMomentsACausaDelPesPropi(1, 1) As Double
    Private m_MatriuDeLaSumaDeTensionsInferiorsPerElPesPropiIPelPostesat(1, 1) As Double
    Private m_MatriuDeLaSumaDeTensionsSuperiorsPerElPesPropiIPelPostesat(1, 1) As Double
    ''' <summary>
    ''' CalcularCoeficientPerduesPerFregament fills friction factors only when this is True and
    ''' exactly one of the two side flags below is True.
    ''' </summary>
    Private m_TesatDesDeUnSolCostat As Boolean
    Private m_TesatCostatDret As Boolean
    Private m_TesatCostatEsquerra As Boolean
    Private m_SiTesatDosCostatsTraçatSimetric As Boolean
    Private m_SiTesatDosCostatsTesatSimultani As Boolean

    ''' <summary>
    ''' Loss tables written by the CalcularMatriuPerdues methods: the jack force minus a force
    ''' table, except the deferred one, which is the negated variation.
    ''' </summary>
    Private m_MatriuPerduesFregament(1, 1) As Double
    Private m_MatriuPerduesInstantanies(1, 1) As Double
    Private m_MatriuPerduesDiferides(1, 1) As Double
    Private m_MatriuPerduesTotals(1, 1) As Double

    Public Property SiTesatDosCostatsTesatSimultani() As Boolean
        Get
            Return m_SiTesatDosCostatsTesatSimultani
        End Get
        Set(ByVal Value As Boolean)
            m_SiTesatDosCostatsTesatSimultani = Value
        End Set
    End Property

    Public Property SiTesatDosCostatsTraçatSimetric() As Boolean
        Get
            Return m_SiTesatDosCostatsTraçatSimetric
        End Get
        Set(ByVal Value As Boolean)
            m_SiTesatDosCostatsTraçatSimetric = Value
        End Set
    End Property

    Public Property TesatCostatEsquerra() As Boolean
        Get
            Return m_TesatCostatEsquerra
        End Get
        Set(ByVal Value As Boolean)
            m_TesatCostatEsquerra = Value
        End Set
    End Property

    Public Property TesatCostatDret() As Boolean
        Get
            Return m_TesatCostatDret
        End Get
        Set(ByVal Value As Boolean)
            m_TesatCostatDret = Value
        End Set
    End Property

    Public Property TesatDesDeUnSolCostat() As Boolean
        Get
            Return m_TesatDesDeUnSolCostat
        End Get
        Set(ByVal Value As Boolean)
            m_TesatDesDeUnSolCostat = Value
        End Set
    End Property

    ''' <summary>
    ''' This coefficient multiplies the accumulated chord length in the friction exponent, while
    ''' CoeficientDeFriccioEnCorba multiplies the accumulated absolute angle.
    ''' </summary>
    Public Property CoeficientDeFriccioParasitEnRecta() As Double
        Get
            CoeficientDeFriccioParasitEnRecta = m_CoeficientDeFriccioParasitEnRecta
        End Get
        Set(ByVal Value As Double)
            m_CoeficientDeFriccioParasitEnRecta = Value
        End Set
    End Property

    Public Property CoeficientDeFriccioEnCorba() As Double
        Get
            CoeficientDeFriccioEnCorba = m_CoeficientDeFriccioEnCorba
        End Get
        Set(ByVal Value As Double)
            m_CoeficientDeFriccioEnCorba = Value
        End Set
    End Property

    ''' <summary>
    ''' Number of uniform grid points before control and inflection points are merged in. Below 1,
    ''' most calculations return early, and it must be at least 2 for the spacing L/(N−1) to be
    ''' finite.
    ''' </summary>
    Public Property NombreDePuntsEnQueEsDiscretitzaElTendo() As Long
        Get
            NombreDePuntsEnQueEsDiscretitzaElTendo = m_NombreDePuntsEnQueEsDiscretitzaElTendo
        End Get
        Set(ByVal Value As Long)
            m_NombreDePuntsEnQueEsDiscretitzaElTendo = Value
        End Set
    End Property

    ''' <summary>
    ''' Jack force. Every force table scales from it, and every loss table except the deferred one
    ''' subtracts from it.
    ''' </summary>
    Public Property ForçaPosttesatInicial() As Double
        Get
            ForçaPosttesatInicial = m_ForçaPosttesatInicial
        End Get
        Set(ByVal Value As Double)
            m_ForçaPosttesatInicial = Value
        End Set
    End Property

    ''' <summary>
    ''' Simpson part count for the wedge-set integral, which returns without output when the count
    ''' is odd. The callers shown also pass this same value as the bisection's iteration cap.
    ''' </summary>
    Public Property NumeroDePartsADividirPerFerSimpson() As Long
        Get
            NumeroDePartsADividirPerFerSimpson = m_NumeroDePartsPerFerSimpson
        End Get
        Set(ByVal Value As Long)
            m_NumeroDePartsPerFerSimpson = Value
        End Set
    End Property

    ''' <summary>
    ''' Multiplied by SeccioArmaduraActiva and ModulElasticitatDeLaArmaduraActiva to give the target
    ''' of the wedge-set integral, so all three need units consistent with the force table.
    ''' </summary>
    Public Property PenetracioDeCuñaSegonsFabricant() As Double
        Get
            PenetracioDeCuñaSegonsFabricant = m_PenetracioDeCuñaSegonsFabricant
        End Get
        Set(ByVal Value As Double)
            m_PenetracioDeCuñaSegonsFabricant = Value
        End Set
    End Property

    Public Property SeccioArmaduraActiva() As Double
        Get
            SeccioArmaduraActiva = m_SeccioArmaduraActiva
        End Get
        Set(ByVal Value As Double)
            m_SeccioArmaduraActiva = Value
        End Set
    End Property

    Public Property ModulElasticitatDeLaArmaduraActiva() As Double
        Get
            ModulElasticitatDeLaArmaduraActiva = m_ModulElasticitatDeLaArmaduraActiva
        End Get
        Set(ByVal Value As Double)
            m_ModulElasticitatDeLaArmaduraActiva = Value
        End Set
    End Property

    ''' <summary>
    ''' Tolerance on the wedge-set integral mismatch. CalcularForcesEquivalents, CalcularLastForces
    ''' and the post-tensioning moment method pass it.
    ''' </summary>
    Public Property PrecisioIntegral() As Double
        Get
            PrecisioIntegral = m_PrecisioIntegral
        End Get
        Set(ByVal Value As Double)
            m_PrecisioIntegral = Value
        End Set
    End Property

    Public Property TanPerCentTensioFormigoAlCDGArmaduresActives() As Double
        Get
            TanPerCentTensioFormigoAlCDGArmaduresActives = m_TanPerCentTensioFormigoAlCDGArmaduresActives
        End Get
        Set(ByVal Value As Double)
            m_TanPerCentTensioFormigoAlCDGArmaduresActives = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the objects created by the field initialisers with fresh ones. m_Trams keeps its
    ''' initialiser instance.
    ''' </summary>
    Public Sub New()
        m_ColPunts = New CColPunts
        m_Biga = New CBiga
    End Sub

    ''' <summary>
    ''' Direct access to the control points. Calculations read them on every call and some shift
    ''' their X in place for a while, so any change made through this property affects the next
    ''' calculation.
    ''' </summary>
    Public Property EntrarDinsDeLaColeccioDePunts() As CColPunts
        Get
            EntrarDinsDeLaColeccioDePunts = m_ColPunts
        End Get
        Set(ByVal Value As CColPunts)
            m_ColPunts = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the tendon height at CoordX. A control point with exactly that X returns its stored
    ''' Z. Otherwise the nearest points strictly below and strictly above bound a span, which is
    ''' evaluated as two parabolas. Returns 0 when there are fewer than two points. If no point lies
    ''' on one side of CoordX, that side's index stays 0, so collection element 0 is used for it.
    ''' </summary>
    Public Function PosicioZDelTendo(ByVal CoordX As Double) As Double
        Dim A1, B1, C1, A2, DistInf, B2, C2, NumPunts, IdxAnterior As Double
        IdxAnterior = CDbl(0)
        Dim IdxPosterior As Double
        IdxPosterior = CDbl(0)
        NumPunts = CDbl(0)
        Dim Pend1, Pend2, Idx As Double
        Idx = CDbl(0)
        Dim X1, X2, DistMinima As Double
        DistMinima = CDbl(0)
        A1 = CDbl(0)
        B1 = CDbl(0)
        C1 = CDbl(0)
        A2 = CDbl(0)
        B2 = CDbl(0)
        C2 = CDbl(0)
        X1 = CDbl(0)
        X2 = CDbl(0)
        Dim Z1 As Double
        Z1 = CDbl(0)
        Dim Z2 As Double
        Z2 = CDbl(0)
        Pend1 = CDbl(0)
        Pend2 = CDbl(0)
        DistInf = CDbl(0)

        NumPunts = m_ColPunts.ComptarNumeroDePunts

        If NumPunts < 2 Then
            Exit Function
        Else

            Dim PuntIgual, PuntAnterior As CPunt
            Dim PuntPosterior As CPunt

            DistMinima = 1.0E+20
            ' A single pass both checks for an exact X match and tracks the nearest smaller X, so
            ' the collection can be in any order.
            For Idx = 0 To NumPunts - 1
                PuntIgual = m_ColPunts(CInt(Idx))
                If PuntIgual.CoordenadaX = CoordX Then
                    PosicioZDelTendo = PuntIgual.CoordenadaZ
                    Exit Function
                End If
                PuntIgual = Nothing

                PuntAnterior = m_ColPunts(CInt(Idx))
                If PuntAnterior.CoordenadaX < CoordX Then
                    If Math.Abs(PuntAnterior.CoordenadaX - CoordX) < DistMinima Then
                        DistMinima = Math.Abs(PuntAnterior.CoordenadaX - CoordX)
                        IdxAnterior = Idx
                    End If
                End If
                PuntAnterior = Nothing
            Next

            ' Second pass for the nearest point with a larger X, with the minimum distance reset
            ' first.
            DistMinima = 1.0E+20
            For Idx = 0 To NumPunts - 1
                PuntPosterior = m_ColPunts(CInt(Idx))
                If PuntPosterior.CoordenadaX > CoordX Then
                    If Math.Abs(PuntPosterior.CoordenadaX - CoordX) < DistMinima Then
                        DistMinima = Math.Abs(PuntPosterior.CoordenadaX - CoordX)
                        IdxPosterior = Idx
                    End If
                End If
                PuntPosterior = Nothing
            Next

            X1 = m_ColPunts(CInt(IdxAnterior)).CoordenadaX
            Z1 = m_ColPunts(CInt(IdxAnterior)).CoordenadaZ
            Pend1 = m_ColPunts(CInt(IdxAnterior)).Pendent
            X2 = m_ColPunts(CInt(IdxPosterior)).CoordenadaX
            Z2 = m_ColPunts(CInt(IdxPosterior)).CoordenadaZ
            Pend2 = m_ColPunts(CInt(IdxPosterior)).Pendent

            ' The inflection point sits at the left point's DistanciaPuntInflexio fraction of the
            ' span. The denominators are (X2−X1)·DistInf and (X2−X1)·(X2−X1−DistInf), so a
            ' fraction strictly between 0 and 1 keeps both non-zero.
            DistInf = (X2 - X1) * m_ColPunts(CInt(IdxAnterior)).DistanciaPuntInflexio
            ' A1..C2 solve six conditions. The left parabola passes through (X1,Z1) with slope
            ' Pend1, the right one through (X2,Z2) with slope Pend2, and both share height and
            ' slope at X1+DistInf. Example: X1=0, X2=2, fraction 0.5, Z from 0 to 2, both slopes 0
            ' give A1=1, B1=C1=0 and A2=−1, B2=4, C2=−2. Both parabolas then give z=1 and slope 2
            ' at x=1.
            A2 = CDbl(1 / 2) * (DistInf * Pend1 + 2 * Z1 - 2 * Z2 - DistInf * Pend2 - 2 * X1 * Pend2 + 2 * X2 * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
            C1 = CDbl(1 / 2) * (-Math.Pow(X1, 2) * X2 * Pend1 - X2 * Pend2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend2 - 2 * Math.Pow(X1, 2) * Z1 + Math.Pow(X1, 2) * DistInf * Pend2 + 2 * Z2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend1 + Math.Pow(X1, 2) * DistInf * Pend1 - 2 * X1 * DistInf * Pend1 * X2 + 2 * DistInf * Z1 * X2 - 2 * DistInf * Z1 * X1) / (X2 - X1) / DistInf
            C2 = CDbl(1 / 2) * (Math.Pow(X2, 2) * DistInf * Pend1 + 2 * Math.Pow(X2, 2) * Z1 + Math.Pow(X2, 2) * DistInf * Pend2 + 2 * Math.Pow(X2, 2) * X1 * Pend2 - 2 * X2 * Pend2 * Math.Pow(X1, 2) - 2 * X2 * Pend2 * X1 * DistInf + 2 * Z2 * Math.Pow(X1, 2) + 2 * Z2 * X1 * DistInf - 4 * Z2 * X1 * X2 - 2 * Z2 * DistInf * X2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
            A1 = -CDbl(1 / 2) * (X2 * Pend1 + X2 * Pend2 - X1 * Pend2 + 2 * Z1 - DistInf * Pend2 - 2 * Z2 - X1 * Pend1 + DistInf * Pend1) / (X2 - X1) / DistInf
            B1 = (Pend1 * X1 * X2 + X1 * X2 * Pend2 - Math.Pow(X1, 2) * Pend2 + 2 * X1 * Z1 - X1 * DistInf * Pend2 - 2 * X1 * Z2 - Pend1 * Math.Pow(X1, 2) + X2 * DistInf * Pend1) / (X2 - X1) / DistInf
            B2 = -(X2 * DistInf * Pend1 + 2 * X2 * Z1 - 2 * X2 * Z2 + Math.Pow(X2, 2) * Pend2 - Math.Pow(X1, 2) * Pend2 - X1 * DistInf * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))

            ' At the inflection abscissa itself the left parabola is used; by construction both
            ' parabolas give the same height there.
            If CoordX <= X1 + DistInf Then
                PosicioZDelTendo = A1 * (CoordX ^ 2) + B1 * CoordX + C1
            Else
                PosicioZDelTendo = A2 * (CoordX ^ 2) + B2 * CoordX + C2
            End If
        End If

    End Function

    ''' <summary>
    ''' Uses the same neighbour search and coefficients as PosicioZDelTendo and returns the
    ''' derivative 2Ax+B of the parabola in use, or the stored Pendent at an exact control-point X.
    ''' The two functions have to stay in step if the profile formulas change.
    ''' </summary>
    Public Function PendentDelTendo(ByVal CoordX As Double) As Double
        Dim IdxAnterior, IdxPosterior As Double
        Dim A1, B1, C1, A2, DistInf, B2, C2 As Double
        Dim NumPunts As Double
        NumPunts = m_ColPunts.ComptarNumeroDePunts

        If NumPunts < 2 Then
            Exit Function
        Else

            Dim Pend1, Pend2, X1, X2, DistMinima, Z1, Z2, Idx As Double
            Dim PuntIgual, PuntAnterior As CPunt
            Dim PuntPosterior As CPunt

            DistMinima = 1.0E+20
            For Idx = 0 To NumPunts - 1
                PuntIgual = m_ColPunts(CInt(Idx))
                If PuntIgual.CoordenadaX = CoordX Then
                    PendentDelTendo = PuntIgual.Pendent
                    Exit Function
                End If
                PuntIgual = Nothing

                PuntAnterior = m_ColPunts(CInt(Idx))
                If PuntAnterior.CoordenadaX < CoordX Then
                    If Math.Abs(PuntAnterior.CoordenadaX - CoordX) < DistMinima Then
                        DistMinima = Math.Abs(PuntAnterior.CoordenadaX - CoordX)
                        IdxAnterior = Idx
                    End If
                End If
                PuntAnterior = Nothing
            Next

            DistMinima = 1.0E+20
            For Idx = 0 To NumPunts - 1
                PuntPosterior = m_ColPunts(CInt(Idx))
                If PuntPosterior.CoordenadaX > CoordX Then
                    If Math.Abs(PuntPosterior.CoordenadaX - CoordX) < DistMinima Then
                        DistMinima = Math.Abs(PuntPosterior.CoordenadaX - CoordX)
                        IdxPosterior = Idx
                    End If
                End If
                PuntPosterior = Nothing
            Next

            X1 = m_ColPunts(CInt(IdxAnterior)).CoordenadaX
            Z1 = m_ColPunts(CInt(IdxAnterior)).CoordenadaZ
            Pend1 = m_ColPunts(CInt(IdxAnterior)).Pendent
            X2 = m_ColPunts(CInt(IdxPosterior)).CoordenadaX
            Z2 = m_ColPunts(CInt(IdxPosterior)).CoordenadaZ
            Pend2 = m_ColPunts(CInt(IdxPosterior)).Pendent

            DistInf = (X2 - X1) * m_ColPunts(CInt(IdxAnterior)).DistanciaPuntInflexio
            A2 = CDbl(1 / 2) * (DistInf * Pend1 + 2 * Z1 - 2 * Z2 - DistInf * Pend2 - 2 * X1 * Pend2 + 2 * X2 * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
            C1 = CDbl(1 / 2) * (-Math.Pow(X1, 2) * X2 * Pend1 - X2 * Pend2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend2 - 2 * Math.Pow(X1, 2) * Z1 + Math.Pow(X1, 2) * DistInf * Pend2 + 2 * Z2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend1 + Math.Pow(X1, 2) * DistInf * Pend1 - 2 * X1 * DistInf * Pend1 * X2 + 2 * DistInf * Z1 * X2 - 2 * DistInf * Z1 * X1) / (X2 - X1) / DistInf
            C2 = CDbl(1 / 2) * (Math.Pow(X2, 2) * DistInf * Pend1 + 2 * Math.Pow(X2, 2) * Z1 + Math.Pow(X2, 2) * DistInf * Pend2 + 2 * Math.Pow(X2, 2) * X1 * Pend2 - 2 * X2 * Pend2 * Math.Pow(X1, 2) - 2 * X2 * Pend2 * X1 * DistInf + 2 * Z2 * Math.Pow(X1, 2) + 2 * Z2 * X1 * DistInf - 4 * Z2 * X1 * X2 - 2 * Z2 * DistInf * X2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
            A1 = -CDbl(1 / 2) * (X2 * Pend1 + X2 * Pend2 - X1 * Pend2 + 2 * Z1 - DistInf * Pend2 - 2 * Z2 - X1 * Pend1 + DistInf * Pend1) / (X2 - X1) / DistInf
            B1 = (Pend1 * X1 * X2 + X1 * X2 * Pend2 - Math.Pow(X1, 2) * Pend2 + 2 * X1 * Z1 - X1 * DistInf * Pend2 - 2 * X1 * Z2 - Pend1 * Math.Pow(X1, 2) + X2 * DistInf * Pend1) / (X2 - X1) / DistInf
            B2 = -(X2 * DistInf * Pend1 + 2 * X2 * Z1 - 2 * X2 * Z2 + Math.Pow(X2, 2) * Pend2 - Math.Pow(X1, 2) * Pend2 - X1 * DistInf * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))

            ' With the example above, x=0.5 gives 2·1·0.5+0 = 1 and x=1.5 gives 2·(−1)·1.5+4 = 1,
            ' which matches the symmetric S shape.
            If CoordX <= X1 + DistInf Then
                PendentDelTendo = 2 * A1 * CoordX + B1
            Else
                PendentDelTendo = 2 * A2 * CoordX + B2
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the second derivative 2A of the profile through ByRef arguments. At a control point,
    ''' Curvatura1 is the value just to its left and Curvatura2 just to its right; end points report
    ''' their single adjacent parabola in both. At an inflection abscissa, Curvatura1 holds the
    ''' right parabola's value and Curvatura2 the left's. Elsewhere Curvatura2 is 0. With fewer than
    ''' two points nothing is assigned and the arguments keep their previous values.
    ''' </summary>
    Public Sub CurvaturesDelTendo(ByVal CoordX As Double, ByRef Curvatura1 As Double, ByRef Curvatura2 As Double, ByRef EsPuntInflexio As Boolean)
        Dim IdxAnterior, IdxPosterior As Double
        Dim A1, B1, C1, A2, DistInf, B2, C2 As Double
        Dim NumPunts As Double
        NumPunts = m_ColPunts.ComptarNumeroDePunts

        If NumPunts < 2 Then
            Exit Sub
        Else

            Dim Pend1, Pend2 As Double
            Dim Anterior, Actual As Integer
            Dim Idx As Double
            Dim Posterior As Integer
            Dim X1, X2, DistMinima, Z1, Z2 As Double
            Dim PuntIgual, PuntAnterior As CPunt
            Dim PuntPosterior As CPunt

            DistMinima = 1.0E+20
            For Idx = 0 To NumPunts - 1
                PuntIgual = m_ColPunts(CInt(Idx))
                If PuntIgual.CoordenadaX = CoordX Then
                    ' Neighbours are found by X rather than by collection index, and each search
                    ' returns −1 when no point exists on that side.
                    Anterior = BuscarPuntAnterior(CInt(Idx))
                    Posterior = BuscarPuntPosterior(CInt(Idx))
                    Actual = CInt(Idx)
                    ' First point: only the span to its right exists, so both outputs take the
                    ' curvature of that span's left parabola.
                    If Anterior = -1 And Posterior <> -1 Then

                        X1 = m_ColPunts(Actual).CoordenadaX
                        Z1 = m_ColPunts(Actual).CoordenadaZ
                        Pend1 = m_ColPunts(Actual).Pendent
                        X2 = m_ColPunts(Posterior).CoordenadaX
                        Z2 = m_ColPunts(Posterior).CoordenadaZ
                        Pend2 = m_ColPunts(Posterior).Pendent

                        DistInf = (X2 - X1) * m_ColPunts(Actual).DistanciaPuntInflexio
                        A2 = CDbl(1 / 2) * (DistInf * Pend1 + 2 * Z1 - 2 * Z2 - DistInf * Pend2 - 2 * X1 * Pend2 + 2 * X2 * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        C1 = CDbl(1 / 2) * (-Math.Pow(X1, 2) * X2 * Pend1 - X2 * Pend2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend2 - 2 * Math.Pow(X1, 2) * Z1 + Math.Pow(X1, 2) * DistInf * Pend2 + 2 * Z2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend1 + Math.Pow(X1, 2) * DistInf * Pend1 - 2 * X1 * DistInf * Pend1 * X2 + 2 * DistInf * Z1 * X2 - 2 * DistInf * Z1 * X1) / (X2 - X1) / DistInf
                        C2 = CDbl(1 / 2) * (Math.Pow(X2, 2) * DistInf * Pend1 + 2 * Math.Pow(X2, 2) * Z1 + Math.Pow(X2, 2) * DistInf * Pend2 + 2 * Math.Pow(X2, 2) * X1 * Pend2 - 2 * X2 * Pend2 * Math.Pow(X1, 2) - 2 * X2 * Pend2 * X1 * DistInf + 2 * Z2 * Math.Pow(X1, 2) + 2 * Z2 * X1 * DistInf - 4 * Z2 * X1 * X2 - 2 * Z2 * DistInf * X2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        A1 = -CDbl(1 / 2) * (X2 * Pend1 + X2 * Pend2 - X1 * Pend2 + 2 * Z1 - DistInf * Pend2 - 2 * Z2 - X1 * Pend1 + DistInf * Pend1) / (X2 - X1) / DistInf
                        B1 = (Pend1 * X1 * X2 + X1 * X2 * Pend2 - Math.Pow(X1, 2) * Pend2 + 2 * X1 * Z1 - X1 * DistInf * Pend2 - 2 * X1 * Z2 - Pend1 * Math.Pow(X1, 2) + X2 * DistInf * Pend1) / (X2 - X1) / DistInf
                        B2 = -(X2 * DistInf * Pend1 + 2 * X2 * Z1 - 2 * X2 * Z2 + Math.Pow(X2, 2) * Pend2 - Math.Pow(X1, 2) * Pend2 - X1 * DistInf * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        Curvatura1 = 2 * A1
                        Curvatura2 = 2 * A1
                        EsPuntInflexio = True
                    ElseIf Anterior <> -1 And Posterior = -1 Then

                        X1 = m_ColPunts(Anterior).CoordenadaX
                        Z1 = m_ColPunts(Anterior).CoordenadaZ
                        Pend1 = m_ColPunts(Anterior).Pendent
                        X2 = m_ColPunts(Actual).CoordenadaX
                        Z2 = m_ColPunts(Actual).CoordenadaZ
                        Pend2 = m_ColPunts(Actual).Pendent

                        DistInf = (X2 - X1) * m_ColPunts(Anterior).DistanciaPuntInflexio
                        A2 = CDbl(1 / 2) * (DistInf * Pend1 + 2 * Z1 - 2 * Z2 - DistInf * Pend2 - 2 * X1 * Pend2 + 2 * X2 * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        C1 = CDbl(1 / 2) * (-Math.Pow(X1, 2) * X2 * Pend1 - X2 * Pend2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend2 - 2 * Math.Pow(X1, 2) * Z1 + Math.Pow(X1, 2) * DistInf * Pend2 + 2 * Z2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend1 + Math.Pow(X1, 2) * DistInf * Pend1 - 2 * X1 * DistInf * Pend1 * X2 + 2 * DistInf * Z1 * X2 - 2 * DistInf * Z1 * X1) / (X2 - X1) / DistInf
                        C2 = CDbl(1 / 2) * (Math.Pow(X2, 2) * DistInf * Pend1 + 2 * Math.Pow(X2, 2) * Z1 + Math.Pow(X2, 2) * DistInf * Pend2 + 2 * Math.Pow(X2, 2) * X1 * Pend2 - 2 * X2 * Pend2 * Math.Pow(X1, 2) - 2 * X2 * Pend2 * X1 * DistInf + 2 * Z2 * Math.Pow(X1, 2) + 2 * Z2 * X1 * DistInf - 4 * Z2 * X1 * X2 - 2 * Z2 * DistInf * X2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        A1 = -CDbl(1 / 2) * (X2 * Pend1 + X2 * Pend2 - X1 * Pend2 + 2 * Z1 - DistInf * Pend2 - 2 * Z2 - X1 * Pend1 + DistInf * Pend1) / (X2 - X1) / DistInf
                        B1 = (Pend1 * X1 * X2 + X1 * X2 * Pend2 - Math.Pow(X1, 2) * Pend2 + 2 * X1 * Z1 - X1 * DistInf * Pend2 - 2 * X1 * Z2 - Pend1 * Math.Pow(X1, 2) + X2 * DistInf * Pend1) / (X2 - X1) / DistInf
                        B2 = -(X2 * DistInf * Pend1 + 2 * X2 * Z1 - 2 * X2 * Z2 + Math.Pow(X2, 2) * Pend2 - Math.Pow(X1, 2) * Pend2 - X1 * DistInf * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        Curvatura1 = 2 * A2
                        Curvatura2 = 2 * A2
                        EsPuntInflexio = True
                    ElseIf Anterior <> -1 And Posterior <> -1 Then

                        X1 = m_ColPunts(Anterior).CoordenadaX
                        Z1 = m_ColPunts(Anterior).CoordenadaZ
                        Pend1 = m_ColPunts(Anterior).Pendent
                        X2 = m_ColPunts(Actual).CoordenadaX
                        Z2 = m_ColPunts(Actual).CoordenadaZ
                        Pend2 = m_ColPunts(Actual).Pendent

                        DistInf = (X2 - X1) * m_ColPunts(Anterior).DistanciaPuntInflexio
                        A2 = CDbl(1 / 2) * (DistInf * Pend1 + 2 * Z1 - 2 * Z2 - DistInf * Pend2 - 2 * X1 * Pend2 + 2 * X2 * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        C1 = CDbl(1 / 2) * (-Math.Pow(X1, 2) * X2 * Pend1 - X2 * Pend2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend2 - 2 * Math.Pow(X1, 2) * Z1 + Math.Pow(X1, 2) * DistInf * Pend2 + 2 * Z2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend1 + Math.Pow(X1, 2) * DistInf * Pend1 - 2 * X1 * DistInf * Pend1 * X2 + 2 * DistInf * Z1 * X2 - 2 * DistInf * Z1 * X1) / (X2 - X1) / DistInf
                        C2 = CDbl(1 / 2) * (Math.Pow(X2, 2) * DistInf * Pend1 + 2 * Math.Pow(X2, 2) * Z1 + Math.Pow(X2, 2) * DistInf * Pend2 + 2 * Math.Pow(X2, 2) * X1 * Pend2 - 2 * X2 * Pend2 * Math.Pow(X1, 2) - 2 * X2 * Pend2 * X1 * DistInf + 2 * Z2 * Math.Pow(X1, 2) + 2 * Z2 * X1 * DistInf - 4 * Z2 * X1 * X2 - 2 * Z2 * DistInf * X2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        A1 = -CDbl(1 / 2) * (X2 * Pend1 + X2 * Pend2 - X1 * Pend2 + 2 * Z1 - DistInf * Pend2 - 2 * Z2 - X1 * Pend1 + DistInf * Pend1) / (X2 - X1) / DistInf
                        B1 = (Pend1 * X1 * X2 + X1 * X2 * Pend2 - Math.Pow(X1, 2) * Pend2 + 2 * X1 * Z1 - X1 * DistInf * Pend2 - 2 * X1 * Z2 - Pend1 * Math.Pow(X1, 2) + X2 * DistInf * Pend1) / (X2 - X1) / DistInf
                        B2 = -(X2 * DistInf * Pend1 + 2 * X2 * Z1 - 2 * X2 * Z2 + Math.Pow(X2, 2) * Pend2 - Math.Pow(X1, 2) * Pend2 - X1 * DistInf * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        Curvatura1 = 2 * A2
                        X1 = m_ColPunts(Actual).CoordenadaX
                        Z1 = m_ColPunts(Actual).CoordenadaZ
                        Pend1 = m_ColPunts(Actual).Pendent
                        X2 = m_ColPunts(Posterior).CoordenadaX
                        Z2 = m_ColPunts(Posterior).CoordenadaZ
                        Pend2 = m_ColPunts(Posterior).Pendent

                        DistInf = (X2 - X1) * m_ColPunts(Actual).DistanciaPuntInflexio
                        A2 = CDbl(1 / 2) * (DistInf * Pend1 + 2 * Z1 - 2 * Z2 - DistInf * Pend2 - 2 * X1 * Pend2 + 2 * X2 * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        C1 = CDbl(1 / 2) * (-Math.Pow(X1, 2) * X2 * Pend1 - X2 * Pend2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend2 - 2 * Math.Pow(X1, 2) * Z1 + Math.Pow(X1, 2) * DistInf * Pend2 + 2 * Z2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend1 + Math.Pow(X1, 2) * DistInf * Pend1 - 2 * X1 * DistInf * Pend1 * X2 + 2 * DistInf * Z1 * X2 - 2 * DistInf * Z1 * X1) / (X2 - X1) / DistInf
                        C2 = CDbl(1 / 2) * (Math.Pow(X2, 2) * DistInf * Pend1 + 2 * Math.Pow(X2, 2) * Z1 + Math.Pow(X2, 2) * DistInf * Pend2 + 2 * Math.Pow(X2, 2) * X1 * Pend2 - 2 * X2 * Pend2 * Math.Pow(X1, 2) - 2 * X2 * Pend2 * X1 * DistInf + 2 * Z2 * Math.Pow(X1, 2) + 2 * Z2 * X1 * DistInf - 4 * Z2 * X1 * X2 - 2 * Z2 * DistInf * X2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        A1 = -CDbl(1 / 2) * (X2 * Pend1 + X2 * Pend2 - X1 * Pend2 + 2 * Z1 - DistInf * Pend2 - 2 * Z2 - X1 * Pend1 + DistInf * Pend1) / (X2 - X1) / DistInf
                        B1 = (Pend1 * X1 * X2 + X1 * X2 * Pend2 - Math.Pow(X1, 2) * Pend2 + 2 * X1 * Z1 - X1 * DistInf * Pend2 - 2 * X1 * Z2 - Pend1 * Math.Pow(X1, 2) + X2 * DistInf * Pend1) / (X2 - X1) / DistInf
                        B2 = -(X2 * DistInf * Pend1 + 2 * X2 * Z1 - 2 * X2 * Z2 + Math.Pow(X2, 2) * Pend2 - Math.Pow(X1, 2) * Pend2 - X1 * DistInf * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
                        Curvatura2 = 2 * A1
                        EsPuntInflexio = True
                    End If
                    Exit Sub
                End If
                PuntIgual = Nothing

                PuntAnterior = m_ColPunts(CInt(Idx))
                If PuntAnterior.CoordenadaX < CoordX Then
                    If Math.Abs(PuntAnterior.CoordenadaX - CoordX) < DistMinima Then
                        DistMinima = Math.Abs(PuntAnterior.CoordenadaX - CoordX)
                        IdxAnterior = Idx
                    End If
                End If
                PuntAnterior = Nothing
            Next

            DistMinima = 1.0E+20
            For Idx = 0 To NumPunts - 1
                PuntPosterior = m_ColPunts(CInt(Idx))
                If PuntPosterior.CoordenadaX > CoordX Then
                    If Math.Abs(PuntPosterior.CoordenadaX - CoordX) < DistMinima Then
                        DistMinima = Math.Abs(PuntPosterior.CoordenadaX - CoordX)
                        IdxPosterior = Idx
                    End If
                End If
                PuntPosterior = Nothing
            Next

            X1 = m_ColPunts(CInt(IdxAnterior)).CoordenadaX
            Z1 = m_ColPunts(CInt(IdxAnterior)).CoordenadaZ
            Pend1 = m_ColPunts(CInt(IdxAnterior)).Pendent
            X2 = m_ColPunts(CInt(IdxPosterior)).CoordenadaX
            Z2 = m_ColPunts(CInt(IdxPosterior)).CoordenadaZ
            Pend2 = m_ColPunts(CInt(IdxPosterior)).Pendent

            DistInf = (X2 - X1) * m_ColPunts(CInt(IdxAnterior)).DistanciaPuntInflexio
            A2 = CDbl(1 / 2) * (DistInf * Pend1 + 2 * Z1 - 2 * Z2 - DistInf * Pend2 - 2 * X1 * Pend2 + 2 * X2 * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
            C1 = CDbl(1 / 2) * (-Math.Pow(X1, 2) * X2 * Pend1 - X2 * Pend2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend2 - 2 * Math.Pow(X1, 2) * Z1 + Math.Pow(X1, 2) * DistInf * Pend2 + 2 * Z2 * Math.Pow(X1, 2) + Math.Pow(X1, 3) * Pend1 + Math.Pow(X1, 2) * DistInf * Pend1 - 2 * X1 * DistInf * Pend1 * X2 + 2 * DistInf * Z1 * X2 - 2 * DistInf * Z1 * X1) / (X2 - X1) / DistInf
            C2 = CDbl(1 / 2) * (Math.Pow(X2, 2) * DistInf * Pend1 + 2 * Math.Pow(X2, 2) * Z1 + Math.Pow(X2, 2) * DistInf * Pend2 + 2 * Math.Pow(X2, 2) * X1 * Pend2 - 2 * X2 * Pend2 * Math.Pow(X1, 2) - 2 * X2 * Pend2 * X1 * DistInf + 2 * Z2 * Math.Pow(X1, 2) + 2 * Z2 * X1 * DistInf - 4 * Z2 * X1 * X2 - 2 * Z2 * DistInf * X2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))
            A1 = -CDbl(1 / 2) * (X2 * Pend1 + X2 * Pend2 - X1 * Pend2 + 2 * Z1 - DistInf * Pend2 - 2 * Z2 - X1 * Pend1 + DistInf * Pend1) / (X2 - X1) / DistInf
            B1 = (Pend1 * X1 * X2 + X1 * X2 * Pend2 - Math.Pow(X1, 2) * Pend2 + 2 * X1 * Z1 - X1 * DistInf * Pend2 - 2 * X1 * Z2 - Pend1 * Math.Pow(X1, 2) + X2 * DistInf * Pend1) / (X2 - X1) / DistInf
            B2 = -(X2 * DistInf * Pend1 + 2 * X2 * Z1 - 2 * X2 * Z2 + Math.Pow(X2, 2) * Pend2 - Math.Pow(X1, 2) * Pend2 - X1 * DistInf * Pend2) / (Math.Pow(X1, 2) + X1 * DistInf - 2 * X1 * X2 - DistInf * X2 + Math.Pow(X2, 2))

            ' Exact equality with the inflection abscissa selects the jump case. In the earlier
            ' example, x=0.5 gives 2, x=1.5 gives −2, and x=1 returns −2 and 2 with EsPuntInflexio
            ' True.
            If CoordX < X1 + DistInf Then
                Curvatura1 = 2 * A1
                Curvatura2 = CDbl(0)
                EsPuntInflexio = False
            ElseIf CoordX > X1 + DistInf Then
                Curvatura1 = 2 * A2
                Curvatura2 = CDbl(0)
                EsPuntInflexio = False
            ElseIf CoordX = X1 + DistInf Then
                Curvatura1 = 2 * A2
                Curvatura2 = 2 * A1
                EsPuntInflexio = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds the shared X grid. After CalcularForcesEquivalents has set
    ''' ForcesEquivalentsActivades, the grid is simply the X column of m_MatriuDeCurvatures,
    ''' duplicate X values included. Otherwise it is rebuilt from the points.
    ''' </summary>
    Public Sub CalcularVectorX()                                                                            'Es dóna per entès que la primera X introduïda fa una funció creixent (podria ser que no fos sempre així)

        If ForcesEquivalentsActivades = True Then

            Dim UltimaFila As Integer
            Dim Idx As Long

            UltimaFila = UBound(m_MatriuDeCurvatures, 1)

            ReDim m_VectorOnEmmagatzemoElsValorsX(UltimaFila)

            For Idx = 0 To UltimaFila
                m_VectorOnEmmagatzemoElsValorsX(CInt(Idx)) = m_MatriuDeCurvatures(CInt(Idx), 0)
            Next

        ElseIf ForcesEquivalentsActivades = False Then

            Dim NumDivisions, Idx, NumPunts, IdxPunt As Long
            Dim IdxMinim As Long
            Dim ValorMinim As Double
            Dim IdxTram, IdxAltre As Integer
            Dim IdxSeguent As Integer
            Dim DistInflexio As Double

            ' Refreshes the projected length L that sets the uniform spacing.
            CalcularLongitudTotalDeLaProjeccioDelTendoSobreX()

            If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
                Exit Sub
            Else
                'Busco punt amb coordenada X mínima
                NumPunts = m_ColPunts.ComptarNumeroDePunts

                ' Finds the index of the leftmost point by X; it is the grid's origin.
                ValorMinim = 1.0E+100
                For IdxPunt = 0 To NumPunts - 1
                    If m_ColPunts(CInt(IdxPunt)).CoordenadaX < ValorMinim Then
                        IdxMinim = IdxPunt
                        ValorMinim = m_ColPunts(CInt(IdxPunt)).CoordenadaX
                    End If
                Next

                'Dimensiono el vector que conté les discretitzacions X
                ReDim m_VectorOnEmmagatzemoElsValorsX(CInt(m_NombreDePuntsEnQueEsDiscretitzaElTendo - 1))

                NumDivisions = m_NombreDePuntsEnQueEsDiscretitzaElTendo - 1

                'Omplo el vector amb la discretització entre el punt mínim i la longitud que és la projecció de la longitud del tendó sobre l'eix X
                For Idx = 0 To NumDivisions
                    ' N grid points spaced L/(N−1) from the leftmost X. Example: leftmost 0, L=10
                    ' and N=6 give 0, 2, 4, 6, 8, 10.
                    m_VectorOnEmmagatzemoElsValorsX(CInt(Idx)) = (m_ColPunts(CInt(IdxMinim)).CoordenadaX + (m_LongitudTotalDeLaProjeccioDelTendoSobreX / NumDivisions) * Idx)
                Next

                ' Control-point X values are merged in sorted position, and values already present
                ' are skipped. Example: a point at 3 turns 0, 2, 4 into 0, 2, 3, 4.
                For Idx = 0 To NumPunts - 1
                    InsertarValorAVector(m_VectorOnEmmagatzemoElsValorsX, m_ColPunts(CInt(Idx)).CoordenadaX)
                Next

                ' Inflection abscissae are added only after the wedge-set step has set its flag,
                ' so grids built before and after that call can have different lengths.
                If ForcesRemanentsTotalsActivades = True Then

                    ' For each of the first N−1 collection points, the next point is the one with
                    ' the smallest larger X. The inflection then lies at the same fraction of the
                    ' span as in PosicioZDelTendo.
                    For IdxTram = 0 To CInt(NumPunts - 2)
                        ValorMinim = 1.0E+20

                        For IdxAltre = 0 To CInt(NumPunts - 1)
                            If m_ColPunts(IdxAltre).CoordenadaX > m_ColPunts(IdxTram).CoordenadaX Then
                                If Math.Abs(m_ColPunts(IdxAltre).CoordenadaX - m_ColPunts(IdxTram).CoordenadaX) < ValorMinim Then
                                    ValorMinim = Math.Abs(m_ColPunts(IdxAltre).CoordenadaX - m_ColPunts(IdxTram).CoordenadaX)
                                    IdxSeguent = IdxAltre
                                End If
                            End If
                        Next

                        DistInflexio = (m_ColPunts(IdxSeguent).CoordenadaX - m_ColPunts(IdxTram).CoordenadaX) * m_ColPunts(IdxTram).DistanciaPuntInflexio
                        InsertarValorAVector(m_VectorOnEmmagatzemoElsValorsX, m_ColPunts(IdxTram).CoordenadaX + DistInflexio)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the X extent of the control points, maximum minus minimum, for the uniform spacing
    ''' and for the wedge-set bisection. It does nothing when the grid size is below 1.
    ''' </summary>
    Public Sub CalcularLongitudTotalDeLaProjeccioDelTendoSobreX()                                           'TOPACIO A TOPACIO
        Dim NumPunts, Idx As Long
        Dim XMaxim, XMinim As Double
        Dim ValorMinim, ValorMaxim As Double

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else
            NumPunts = m_ColPunts.ComptarNumeroDePunts

            ValorMinim = 1.0E+100
            ValorMaxim = 0
            'El següent bucle troba el valor mínim de les columnes x dels punts que es van introduint
            For Idx = 0 To NumPunts - 1 Step 1
                If Me.m_ColPunts(CInt(Idx)).CoordenadaX < ValorMinim Then
                    ValorMinim = Me.m_ColPunts(CInt(Idx)).CoordenadaX
                    XMinim = ValorMinim
                End If
            Next
            'El següent bucle troba el valor màxim de les columnes x dels punts que es van introduint
            For Idx = 0 To NumPunts - 1 Step 1
                If Me.m_ColPunts(CInt(Idx)).CoordenadaX >= ValorMaxim Then
                    ValorMaxim = Me.m_ColPunts(CInt(Idx)).CoordenadaX
                    XMaxim = ValorMaxim
                End If
            Next
            m_LongitudTotalDeLaProjeccioDelTendoSobreX = XMaxim - XMinim
        End If
    End Sub

    ''' <summary>
    ''' Callers in this class pass the field m_MatriuOnEmmagatzemoElsValorsZ itself ByRef, so the
    ''' parameter and the field name one array. Both are sized before the early return, so with a
    ''' grid size below 1 they stay zero-filled.
    ''' </summary>
    Public Sub CalcularMatriuZ(ByRef MatriuDeVectorsZ(,) As Double)                                         'TOPACIO A TOPACIO (FUNCIONA!)
        'Demana la matriu de valors de x i el nombre de punts en què es discretitza el tendó
        'Una vegada obtingut el vector X, per a cadascun dels elements que conté aquest vector assigno un valor z al vector Z (mitjançant el procediment PosicioZDelTendo).
        'Al final tinc una matriu de dues columnes: la primera conté les x i l'altra les z
        Dim UltimIndex As Integer

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        ReDim MatriuDeVectorsZ(UltimIndex, 1)
        ReDim m_MatriuOnEmmagatzemoElsValorsZ(UltimIndex, 1)

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else
            Dim Idx As Long

            For Idx = 0 To UltimIndex
                m_MatriuOnEmmagatzemoElsValorsZ(CInt(Idx), 0) = m_VectorOnEmmagatzemoElsValorsX(CInt(Idx))
                m_MatriuOnEmmagatzemoElsValorsZ(CInt(Idx), 1) = PosicioZDelTendo(m_VectorOnEmmagatzemoElsValorsX(CInt(Idx)))
                ' Array assignment copies the reference, so the caller's variable becomes the
                ' field's array. Repeating it on every pass has no further effect.
                MatriuDeVectorsZ = m_MatriuOnEmmagatzemoElsValorsZ
            Next
        End If

    End Sub

    ''' <summary>
    ''' Slope at every grid X. It must run on the same grid before CalcularVectorAnglesGiratsLocals,
    ''' which reads this vector by index.
    ''' </summary>
    Public Sub CalcularVectorPendent()                                                                      'TOPACIO A TOPACIO (FUNCIONA!)

        Dim UltimIndex As Integer

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        ReDim Me.m_VectorOnEmmagatzemoElsValorsDelsPendents(UltimIndex)

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else
            Dim Idx As Long

            For Idx = 0 To UltimIndex
                m_VectorOnEmmagatzemoElsValorsDelsPendents(CInt(Idx)) = Me.PendentDelTendo(m_VectorOnEmmagatzemoElsValorsX(CInt(Idx)))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stores only Curvatura1 per grid X, the value on the left side. The right-side values at jump
    ''' points are added later as extra rows by CalcularForcesEquivalents.
    ''' </summary>
    Public Sub CalcularMatriuDeCurvatures(ByRef MatriuDeCurvatures(,) As Double)                            'TOPACIO A TOPACIO
        Dim UltimIndex As Integer
        Dim Curvatura1, Curvatura2 As Double
        Dim EsInflexio As Boolean

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        ReDim MatriuDeCurvatures(UltimIndex, 1)
        ReDim m_MatriuDeCurvatures(UltimIndex, 1)

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else

            Dim Idx As Long

            For Idx = 0 To UltimIndex
                CurvaturesDelTendo(m_VectorOnEmmagatzemoElsValorsX(CInt(Idx)), Curvatura1, Curvatura2, EsInflexio)
                m_MatriuDeCurvatures(CInt(Idx), 0) = m_VectorOnEmmagatzemoElsValorsX(CInt(Idx))
                m_MatriuDeCurvatures(CInt(Idx), 1) = Curvatura1
                MatriuDeCurvatures = m_MatriuDeCurvatures
            Next

        End If

    End Sub

    ''' <summary>
    ''' Reads heights from m_MatriuOnEmmagatzemoElsValorsZ, so CalcularMatriuZ must already have run
    ''' on the same grid. The vector is sized one entry shorter than the grid.
    ''' </summary>
    Private Sub CalcularLongitudDeCadaTram()                                                                'TOPACIO A TOPACIO! PROVAT!
        Dim UltimIndex As Integer

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        ReDim Me.m_VectorOnEmmagatzemoElsValorsDeLesLongitudsDeCadaTram(UltimIndex - 1)

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else
            Dim Idx As Long
            Dim XAnterior, XActual, ZAnterior, ZActual As Double

            For Idx = 1 To UltimIndex
                XAnterior = m_VectorOnEmmagatzemoElsValorsX(CInt(Idx - 1))
                XActual = m_VectorOnEmmagatzemoElsValorsX(CInt(Idx))
                ZAnterior = m_MatriuOnEmmagatzemoElsValorsZ(CInt(Idx - 1), 1)
                ZActual = m_MatriuOnEmmagatzemoElsValorsZ(CInt(Idx), 1)
                ' Chords approximate arc length. Example: dx=2 and dz=0.1 give sqrt(4.01) ≈
                ' 2.0025.
                m_VectorOnEmmagatzemoElsValorsDeLesLongitudsDeCadaTram(CInt(Idx - 1)) = (Math.Sqrt(((XActual - XAnterior) ^ 2) + ((ZActual - ZAnterior) ^ 2)))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the chord vector by index, so CalcularLongitudDeCadaTram must have run on a grid of
    ''' the same length.
    ''' </summary>
    Private Sub CalcularLongitudTotalAcumulada()                                                            'TOPACIO A TOPACIO! PROVAT!
        'S'assigna el valor 0 al primer element del vector que conté les longituds acumulades i a partir d'aquí va fent la suma de les longituds de cada
        'tram que es calcula amb la rutina "CalcularLongitudDeCadaTram()
        Dim UltimIndex As Integer

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        ReDim m_VectorOnEmmagatzemoElsValorsDeLesLongitudsAcumulades(UltimIndex)

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else
            Dim Idx As Long

            For Idx = 1 To UltimIndex
                m_VectorOnEmmagatzemoElsValorsDeLesLongitudsAcumulades(CInt(Idx)) = m_VectorOnEmmagatzemoElsValorsDeLesLongitudsAcumulades(CInt(Idx - 1)) + m_VectorOnEmmagatzemoElsValorsDeLesLongitudsDeCadaTram(CInt(Idx - 1))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Needs the slope vector from CalcularVectorPendent on the same grid, since entries are
    ''' matched by index.
    ''' </summary>
    Private Sub CalcularVectorAnglesGiratsLocals()                                                          'TOPACIO A TOPACIO! PROVAT!
        'Rep la posició X i el pendent de la corba que configura el tendó
        'Li pregunta el pendent
        'Amb el pendent s'obté una arctag(pendent)
        Dim UltimIndex As Integer

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        ReDim m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsLocals(UltimIndex)

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else
            Dim Idx As Long

            For Idx = 0 To UltimIndex
                ' Example: a slope of 0.1 gives about 0.0997 rad.
                m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsLocals(CInt(Idx)) = Math.Atan(m_VectorOnEmmagatzemoElsValorsDelsPendents(CInt(Idx)))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Uses absolute differences, so a downward bend and an upward bend both add to the angle that
    ''' the friction exponent uses.
    ''' </summary>
    Private Sub CalcularVectorAnglesGiratsAcumulats()                                                       'TOPACIO A TOPACIO! PROVAT!
        'S'assigna el valor 0 al primer element del vector que conté els angles acumulats i a partir d'aquí va fent la suma dels angles de cada
        'tram que es calculen amb la rutina "CalcularVectorAnglesGiratsLocals()
        Dim UltimIndex As Integer

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        ReDim m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsAcumulats(UltimIndex)

        If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
            Exit Sub
        Else
            Dim Idx As Long

            For Idx = 1 To UltimIndex
                ' Example: slopes 0, 0.1, 0 give local angles 0, 0.0997, 0 and accumulated angles
                ' 0, 0.0997, 0.1994 rad.
                m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsAcumulats(CInt(Idx)) = m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsAcumulats(CInt(Idx - 1)) + Math.Abs(m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsLocals(CInt(Idx)) - m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsLocals(CInt(Idx - 1)))
            Next

        End If
    End Sub

    ''' <summary>
    ''' Runs the whole geometry chain in dependency order, then writes each grid X with the factor
    ''' exp(−(μ·α + k·s)). Here α and s are the angle and length accumulated from the first grid
    ''' row, and the table's row count follows the current grid.
    ''' </summary>
    Public Sub CalcularCoeficientPerduesPerFregament(ByRef MatriuDePerdues(,) As Double)                    'TOPACIO A TOPACIO (FUNCIONA!)

        Dim Exp As Double
        Dim UltimIndex As Integer
        Dim Idx As Long

        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)
        CalcularLongitudTotalDeLaProjeccioDelTendoSobreX()
        ' The order matters: chord lengths need Z, angles need slopes, and each later step reads
        ' the previous step's vector by row index on a grid rebuilt the same way.
        CalcularMatriuZ(m_MatriuOnEmmagatzemoElsValorsZ)
        CalcularVectorPendent()
        CalcularLongitudDeCadaTram()
        CalcularLongitudTotalAcumulada()
        CalcularVectorAnglesGiratsLocals()
        CalcularVectorAnglesGiratsAcumulats()

        ReDim m_MatriuDeLesPerduesPerFregament(UltimIndex, 1)
        ReDim MatriuDePerdues(UltimIndex, 1)


        If m_TesatDesDeUnSolCostat = True Then
            If m_TesatCostatEsquerra = True And m_TesatCostatDret = False Then
                For Idx = 0 To UltimIndex
                    ' Example: μ=0.2, α=0.1 rad, k=0.002 and s=10 give exp(−0.04) ≈ 0.961.
                    Exp = Math.Exp(-(m_CoeficientDeFriccioEnCorba * m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsAcumulats(CInt(Idx)) + m_CoeficientDeFriccioParasitEnRecta * m_VectorOnEmmagatzemoElsValorsDeLesLongitudsAcumulades(CInt(Idx))))
                    m_MatriuDeLesPerduesPerFregament(CInt(Idx), 0) = m_VectorOnEmmagatzemoElsValorsX(CInt(Idx))
                    m_MatriuDeLesPerduesPerFregament(CInt(Idx), 1) = Exp
                Next
                MatriuDePerdues = m_MatriuDeLesPerduesPerFregament
                Exit Sub
            End If
            ' Right tensioning keeps the X column and reverses the factor column, so the rightmost
            ' X gets factor 1. Example: rows (0,1), (1,0.9), (2,0.8) become (0,0.8), (1,0.9),
            ' (2,1).
            If m_TesatCostatDret = True And m_TesatCostatEsquerra = False Then
                For Idx = 0 To UltimIndex
                    Exp = Math.Exp(-(m_CoeficientDeFriccioEnCorba * m_VectorOnEmmagatzemoElsValorsDelsAnglesGiratsAcumulats(CInt(Idx)) + m_CoeficientDeFriccioParasitEnRecta * m_VectorOnEmmagatzemoElsValorsDeLesLongitudsAcumulades(CInt(Idx))))
                    m_MatriuDeLesPerduesPerFregament(CInt(Idx), 0) = m_VectorOnEmmagatzemoElsValorsX(CInt(Idx))
                    m_MatriuDeLesPerduesPerFregament(CInt(Idx), 1) = Exp
                Next
                ' When called from CalcularForcesRemanentsDespresDelFregament, MatriuDePerdues is
                ' the field itself. GirarMatriu takes its source ByVal, so it still reads the
                ' filled array after ReDim gives the target a new one.
                GirarMatriu(MatriuDePerdues, m_MatriuDeLesPerduesPerFregament)
                Exit Sub
            End If
        End If

        CalcularLongitudTotalDeLaProjeccioDelTendoSobreX()

        If m_TesatDesDeUnSolCostat = False Then
            If m_SiTesatDosCostatsTraçatSimetric = True And Me.m_SiTesatDosCostatsTesatSimultani = True Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scales the friction factors by the jack force row by row. The result is the force table that
    ''' InterpolacioDeLesForcesRemanents interpolates, with its row count set by the current grid.
    ''' </summary>
    Public Sub CalcularForcesRemanentsDespresDelFregament(ByRef MatriuDeForcesRemanents(,) As Double)       'TOPACIO A TOPACIO
        Dim Forca As Double
        Dim Idx As Long
        Dim UltimIndex As Integer

        CalcularVectorX()
        CalcularCoeficientPerduesPerFregament(m_MatriuDeLesPerduesPerFregament)

        UltimIndex = UBound(m_MatriuDeLesPerduesPerFregament)

        ReDim MatriuDeForcesRemanents(UltimIndex, 1)
        ReDim m_MatriuDeForcesRemanents(UltimIndex, 1)

        For Idx = 0 To UltimIndex
            ' Example: a jack force of 1000 kN and a factor of 0.961 give 961 kN.
            Forca = m_ForçaPosttesatInicial * m_MatriuDeLesPerduesPerFregament(CInt(Idx), 1)
            m_MatriuDeForcesRemanents(CInt(Idx), 0) = m_MatriuDeLesPerduesPerFregament(CInt(Idx), 0)
            m_MatriuDeForcesRemanents(CInt(Idx), 1) = Forca
            MatriuDeForcesRemanents = m_MatriuDeForcesRemanents
        Next
    End Sub

    ''' <summary>
    ''' Adds wedge-set loss on top of friction. Bisection finds the abscissa XFinalIntegral where
    ''' twice the area between the friction curve and the level P(XFinalIntegral) equals penetration
    ''' × area × modulus. Before that point the force curve is mirrored about that level; after it
    ''' the friction force is kept. Raising the flag first puts inflection abscissae into every grid
    ''' built from here on.
    ''' </summary>
    Public Sub CalcularForcesRemanentsTotalsDespresDelFregament(ByVal PrecisioIntegral As Double, ByVal NombreMaximDIteracions As Long, ByRef MatriuPerduesTotals(,) As Double)   'FUNCIONA LA PART DE DALT!!
        Dim Diferencia, XMinima As Double
        Dim IdxPuntFinal As Long

        ForcesRemanentsTotalsActivades = True

        Dim UltimIndex As Integer
        CalcularVectorX()
        UltimIndex = UBound(m_VectorOnEmmagatzemoElsValorsX)

        CalcularForcesRemanentsDespresDelFregament(m_MatriuDeForcesRemanents)
        ' When the leftmost point is at negative X, every point is shifted so it sits at 0.
        ' Otherwise Diferencia stays 0. The shift is undone after the loop.
        TransformarXInicialNegativaEnPositiva(m_ColPunts, Diferencia)

        Dim ForcaAlPunt, Producte, ValorIntegral, ForcaRemanent, PuntFinal As Double
        Dim Iteracio As Long
        Dim ErrorIntegral, Pas, Comptador, UltimIndexX, XFinalIntegral As Double
        Dim NumPunts, NumParts As Long
        Dim XInicial As Double
        Dim Idx As Long
        Dim XAux As Double
        ' Target value of the integral. Its units must match those of the force table.
        Dim ForcaPenetracio As Double = m_PenetracioDeCuñaSegonsFabricant * m_SeccioArmaduraActiva * m_ModulElasticitatDeLaArmaduraActiva
        NumParts = m_NumeroDePartsPerFerSimpson
        Dim ForcaFinal, ForcaInicial, SumaParells, SumaSenars, ValorInterpolat, DistanciaMinima, ValorAux As Double

        ' Simpson's rule needs an even part count. With an odd count the method returns and leaves
        ' its outputs untouched.
        If (NumParts Mod 2) <> 0 Then
            Exit Sub
        Else
            ErrorIntegral = 1.0E+100
            Iteracio = 0
            ' Bisection starts at half the projected length L and moves by L/2^(Iteracio+2). With
            ' L=20 it tries 10, then 15 or 5, then ±2.5, and so on.
            XFinalIntegral = m_LongitudTotalDeLaProjeccioDelTendoSobreX / (2 ^ (Iteracio + 1))

            ' Stops when the absolute mismatch drops below the tolerance or the iteration cap is
            ' reached.
            Do While ErrorIntegral >= PrecisioIntegral And Iteracio < NombreMaximDIteracions
                Pas = XFinalIntegral / NumParts

                SumaParells = 0
                SumaSenars = 0

                'PRIMER CAL TROBAR LA X MÍNIMA DE LA BIGA
                NumPunts = Me.m_ColPunts.ComptarNumeroDePunts
                ValorAux = 1.0E+100
                For Idx = 0 To NumPunts - 1 Step 1
                    If Me.m_ColPunts(CInt(Idx)).CoordenadaX < ValorAux Then
                        ValorAux = Me.m_ColPunts(CInt(Idx)).CoordenadaX
                        XMinima = ValorAux
                    End If
                Next

                ' Each interpolation rebuilds the grid and reruns the whole friction chain on the
                ' shifted coordinates. One pass of the loop therefore costs NumParts+2 full
                ' recomputations.
                ForcaInicial = InterpolacioDeLesForcesRemanents(XMinima)
                ' Simpson weights: interior even multiples of Pas get 2 and odd ones get 4. With
                ' NumParts=4 that is k=2 for the even sum and k=1 and 3 for the odd sum.
                For Comptador = 2 To NumParts - 2 Step 2
                    ValorInterpolat = InterpolacioDeLesForcesRemanents(XMinima + Pas * Comptador)
                    SumaParells = SumaParells + ValorInterpolat
                Next

                For Comptador = 1 To NumParts - 1 Step 2
                    ValorInterpolat = InterpolacioDeLesForcesRemanents(XMinima + Pas * Comptador)
                    SumaSenars = SumaSenars + ValorInterpolat
                Next

                ' The end abscissa is XFinalIntegral itself, while the other abscissae are offset
                ' by XMinima. The sum is therefore a Simpson rule over [0, XFinalIntegral] when
                ' XMinima is 0, which the shift produces for a negative start.
                XAux = XFinalIntegral
                ForcaFinal = InterpolacioDeLesForcesRemanents(XAux)
                PuntFinal = XFinalIntegral
                ForcaAlPunt = InterpolacioDeLesForcesRemanents(PuntFinal)
                Producte = PuntFinal * ForcaAlPunt
                ' 2·(∫P dx − xf·P(xf)) is twice the area between the friction curve and the
                ' horizontal at P(xf). Example: a linear drop from 1000 to 900 over xf=10 gives
                ' 2·(9500−9000) = 1000.
                ValorIntegral = 2 * (Pas / 3 * (ForcaInicial + 2 * SumaParells + 4 * SumaSenars + ForcaFinal) - Producte)
                ErrorIntegral = ValorIntegral - ForcaPenetracio

                ' Too little area moves the end further along the tendon; too much pulls it back.
                If ErrorIntegral < 0 Then
                    XFinalIntegral = XFinalIntegral + m_LongitudTotalDeLaProjeccioDelTendoSobreX / (2 ^ (Iteracio + 2))
                End If
                If ErrorIntegral > 0 Then
                    XFinalIntegral = XFinalIntegral - m_LongitudTotalDeLaProjeccioDelTendoSobreX / (2 ^ (Iteracio + 2))
                End If

                Iteracio = Iteracio + 1

                ErrorIntegral = Math.Abs(ErrorIntegral)
            Loop

            ' The points are restored and XFinalIntegral is moved back into the caller's
            ' coordinates before the grid is rebuilt for the output rows.
            AntitransformadaXinicialNegativa(m_ColPunts, Diferencia)
            XFinalIntegral = XFinalIntegral - Diferencia
            CalcularVectorX()

            If m_NombreDePuntsEnQueEsDiscretitzaElTendo < 1 Then
                Exit Sub
            End If

            'Busco punt amb coordenada X mínima
            NumPunts = m_ColPunts.ComptarNumeroDePunts
            ValorAux = 1.0E+100
            For Idx = 0 To NumPunts - 1
                If m_ColPunts(CInt(Idx)).CoordenadaX < ValorAux Then
                    ValorAux = m_ColPunts(CInt(Idx)).CoordenadaX
                    XMinima = ValorAux
                End If
            Next

            XInicial = XMinima
            UltimIndexX = UltimIndex
            ValorAux = 1.0E+100
            DistanciaMinima = 1.0E+100
            ' IdxPuntFinal becomes the grid row with the largest X still below XFinalIntegral. It
            ' stays 0 if no grid X is below it.
            For Idx = 0 To CLng(UltimIndexX)
                If m_VectorOnEmmagatzemoElsValorsX(CInt(Idx)) < XFinalIntegral Then
                    ValorAux = XFinalIntegral - m_VectorOnEmmagatzemoElsValorsX(CInt(Idx))
                    If ValorAux < DistanciaMinima Then
                        IdxPuntFinal = Idx
                        DistanciaMinima = ValorAux
                    End If
                End If
            Next

            ReDim m_MatriuDeForcesRemanentsDespresDeTotElFregament(UltimIndex, 1)
            ReDim MatriuPerduesTotals(UltimIndex, 1)

            'Forces remanents abans del punt final de la integral, en el propi punt i després
            For Comptador = 0 To IdxPuntFinal
                ' Before XFinalIntegral the force is the friction curve reflected about P(xf),
                ' that is 2·P(xf) − P(x). Example: P(xf)=900 and P(0)=1000 give 800 at the anchor.
                ForcaRemanent = 2 * InterpolacioDeLesForcesRemanents(XFinalIntegral) - InterpolacioDeLesForcesRemanents(m_VectorOnEmmagatzemoElsValorsX(CInt(Comptador)))
                m_MatriuDeForcesRemanentsDespresDeTotElFregament(CInt(Comptador), 0) = m_VectorOnEmmagatzemoElsValorsX(CInt(Comptador))
                m_MatriuDeForcesRemanentsDespresDeTotElFregament(CInt(Comptador), 1) = ForcaRemanent
            Next

            ' The next row is overwritten with XFinalIntegral and P(xf) rather than inserted, so
            ' the row count stays that of the grid. A grid row must exist after IdxPuntFinal for
            ' this index to be valid.
            For Comptador = IdxPuntFinal + 1 To IdxPuntFinal + 1
                ForcaRemanent = InterpolacioDeLesForcesRemanents(XFinalIntegral)
                m_MatriuDeForcesRemanentsDespresDeTotElFregament(CInt(Comptador), 0) = XFinalIntegral
                m_MatriuDeForcesRemanentsDespresDeTotElFregament(CInt(Comptador), 1) = ForcaRemanent
            Next

            ' Beyond the wedge-set zone the friction force is kept unchanged.
            For Comptador = IdxPuntFinal + 2 To UltimIndex
                ForcaRemanent = InterpolacioDeLesForcesRemanents(m_VectorOnEmmagatzemoElsValorsX(CInt(Comptador)))
                m_MatriuDeForcesRemanentsDespresDeTotElFregament(CInt(Comptador), 0) = m_VectorOnEmmagatzemoElsValorsX(CInt(Comptador))
                m_MatriuDeForcesRemanentsDespresDeTotElFregament(CInt(Comptador), 1) = ForcaRemanent
            Next

            MatriuPerduesTotals = m_MatriuDeForcesRemanentsDespresDeTotElFregament
        End If

    End Sub

    ''' <summary>
    ''' Builds the equivalent-load table, force times curvature, on a grid where each curvature jump
    ''' point has a left-value row and a right-value row. The order is essential. Curvatures are
    ''' computed and extended first. Then ForcesEquivalentsActivades makes that extended X column
    ''' the grid, so the force table computed afterwards has the same rows.
    ''' </summary>
    Public Sub CalcularForcesEquivalents(ByRef MatriuDeForcesEquivalents(,) As Double)                      'TOPACIO A TOPACIO! AQUEST PROCEDIMENT HA QUEDAT UNA MICA LLARG!

        Dim UltimIndex As Integer
        Dim ForcaEquivalent, DistInflexio, Fila, UltimIndexD As Double
        Dim Curvatura1, Curvatura2 As Double
        Dim EsInflexio As Boolean
        Dim MatriuPuntsSingulars(1, 1) As Double
        Dim UltimIndexSingulars As Integer
        Dim IdxPunt, IdxAltre, NumPunts As Integer
        Dim IdxSeguent As Double
        Dim NumPuntsTotal As Integer = CInt(m_ColPunts.ComptarNumeroDePunts)

        NumPunts = CInt(m_ColPunts.ComptarNumeroDePunts)

        'En aquestes linies el que passa és que dispenso un espai suplementari de dos punts per a ficar una coordenada x igual a
        'l'última que hi ha, és a dir, m_ColPunts.ComptarNumeroDePunts i coordenada y igual a la curvatura d'aquest punt

        UltimIndexSingulars = (NumPuntsTotal * 2 - 1) * 2 - 1
        ' Four rows per span (two at its left point, two at its inflection) plus two for the last
        ' point. With 3 points, the loop fills rows 0..7 and the end fills rows 8 and 9, so
        ' UltimIndexSingulars = 4·3−3 = 9.
        ReDim MatriuPuntsSingulars(UltimIndexSingulars, 1)

        ' For each of the first N−1 collection points, the next point is the one with the smallest
        ' larger X, as in CalcularVectorX.
        For IdxPunt = 0 To NumPunts - 2
            Dim DistMinima As Double = 1.0E+20
            For IdxAltre = 0 To NumPunts - 1
                Dim Punt As CPunt = m_ColPunts(IdxAltre)
                If Punt.CoordenadaX > m_ColPunts(IdxPunt).CoordenadaX Then
                    If Math.Abs(Punt.CoordenadaX - m_ColPunts(IdxPunt).CoordenadaX) < DistMinima Then
                        DistMinima = Math.Abs(Punt.CoordenadaX - m_ColPunts(IdxPunt).CoordenadaX)
                        IdxSeguent = IdxAltre
                    End If
                End If
                Punt = Nothing
            Next

            DistInflexio = (m_ColPunts(CInt(IdxSeguent)).CoordenadaX - m_ColPunts(IdxPunt).CoordenadaX) * m_ColPunts(IdxPunt).DistanciaPuntInflexio
            CurvaturesDelTendo(m_ColPunts(IdxPunt).CoordenadaX, Curvatura1, Curvatura2, EsInflexio)
            ' Each pair of rows lists the left value first, then the right value. At a control
            ' point that is Curvatura1 then Curvatura2; at an inflection it is Curvatura2 (left
            ' parabola) then Curvatura1 (right parabola).
            MatriuPuntsSingulars(IdxPunt * 4, 0) = m_ColPunts(IdxPunt).CoordenadaX
            MatriuPuntsSingulars(IdxPunt * 4, 1) = Curvatura1
            MatriuPuntsSingulars(IdxPunt * 4 + 1, 0) = m_ColPunts(IdxPunt).CoordenadaX
            MatriuPuntsSingulars(IdxPunt * 4 + 1, 1) = Curvatura2
            CurvaturesDelTendo((m_ColPunts(IdxPunt).CoordenadaX) + (DistInflexio), Curvatura1, Curvatura2, EsInflexio)
            MatriuPuntsSingulars(IdxPunt * 4 + 2, 0) = (m_ColPunts(IdxPunt).CoordenadaX) + (DistInflexio)
            MatriuPuntsSingulars(IdxPunt * 4 + 2, 1) = Curvatura2
            MatriuPuntsSingulars(IdxPunt * 4 + 3, 0) = (m_ColPunts(IdxPunt).CoordenadaX) + (DistInflexio)
            MatriuPuntsSingulars(IdxPunt * 4 + 3, 1) = Curvatura1
        Next

        ' The last collection point gets its two rows at the end of the table, and
        ' CurvaturesDelTendo gives it the same value in both.
        IdxPunt = NumPunts - 1
        CurvaturesDelTendo(m_ColPunts(IdxPunt).CoordenadaX, Curvatura1, Curvatura2, EsInflexio)
        MatriuPuntsSingulars(UltimIndexSingulars, 0) = m_ColPunts(IdxPunt).CoordenadaX
        MatriuPuntsSingulars(UltimIndexSingulars, 1) = Curvatura1
        MatriuPuntsSingulars(UltimIndexSingulars - 1, 0) = m_ColPunts(IdxPunt).CoordenadaX
        MatriuPuntsSingulars(UltimIndexSingulars - 1, 1) = Curvatura2

        ' Set before any insertion, so that InsertarValorAMatriu accepts a second row with the
        ' same X but a different value and orders it beside the matching one.
        CurvaturesActivades = True
        CalcularMatriuDeCurvatures(m_MatriuDeCurvatures)

        ' Pairs already present are skipped. A jump X that is already on the grid with one side's
        ' value therefore gains only the other side's row.
        For Fila = 0 To UltimIndexSingulars
            InsertarValorAMatriu(m_MatriuDeCurvatures, MatriuPuntsSingulars(CInt(Fila), 0), MatriuPuntsSingulars(CInt(Fila), 1))
        Next

        ' From here on, CalcularVectorX copies the curvature table's X column. That includes the
        ' grids rebuilt inside every interpolation call below.
        ForcesEquivalentsActivades = True
        UltimIndex = UBound(m_MatriuDeCurvatures)

        ' Forces are computed on that same grid. The two tables therefore have the same row count
        ' and, apart from the row replaced by XFinalIntegral, the same X in each row.
        CalcularForcesRemanentsTotalsDespresDelFregament(m_PrecisioIntegral, m_NumeroDePartsPerFerSimpson, m_MatriuDeForcesRemanentsDespresDeTotElFregament)

        ReDim MatriuDeForcesEquivalents(UltimIndex, 1)
        ReDim m_MatriuDeForcesEquivalents(UltimIndex, 1)

        'LA FORÇA EQUIVALENT ÉS EL PRODUCTE DE LA CURVATURA, OBTINGUDA AMB LA PARÀBOLA, PER LA FORÇA REMANENT

        UltimIndexD = UltimIndex
        For Fila = 0 To UltimIndexD
            ' Example: a force of 950 and a curvature of 0.02 give an equivalent value of 19 in
            ' that row.
            ForcaEquivalent = m_MatriuDeForcesRemanentsDespresDeTotElFregament(CInt(Fila), 1) * m_MatriuDeCurvatures(CInt(Fila), 1)
            m_MatriuDeForcesEquivalents(CInt(Fila), 0) = m_MatriuDeCurvatures(CInt(Fila), 0)
            m_MatriuDeForcesEquivalents(CInt(Fila), 1) = ForcaEquivalent
        Next

        MatriuDeForcesEquivalents = m_MatriuDeForcesEquivalents

    End Sub

    ''' <summary>
    ''' Adds time-dependent losses to the wedge-set forces. For each row, the stress change from
    ''' creep, shrinkage and relaxation is divided by 1 + n·(Ap/A)·(1 + A·e²/I)·(1 + χ·φ). It is
    ''' then multiplied by Ap to give a force change. Section and concrete data come from the tram
    ''' that owns the row.
    ''' </summary>
    Public Sub CalcularLastForces(ByRef ForcesFinals(,) As Double, ByVal Trams As CColTram, ByVal ModulElasticitatDeLaArmaduraActiva As Double, ByVal TanPerUTensioFormigoAlCDGArmaduresActives As Double, ByVal EdatDePostEnCarrega As Double, ByVal EdatComençamentRetraccio As Double, ByVal EdatAEstudiar As Double, ByVal AreaArmaduresActives As Double, ByVal CoeficientRelaxacioAcer As Double, ByVal CoeficientEnvelliment As Double, ByVal HumitatRelativa As Double)                                       'TOPACIO A TOPACIO
        Dim QuantiaEquivalent, AreaSeccio, K3Seccio, AreaActiva, VariacioPerdua, FactorExcentricitat, FactorEnvelliment, CentreGravetat, ModulFormigo, ModulAcer, CoefRetraccio, Denominador, Fck, CoefFluencia, TermeFluencia As Double
        Dim Formigo As New ClasseFormigó.CFormigó
        Dim Humitat As Double
        Dim Idx As Integer
        Dim Inercia As Double
        Dim UltimIndex, IdxInici As Integer
        Dim Excentricitat, CoefEnvelliment As Double
        Dim LongitudAcumulada As Double = CDbl(0)
        IdxInici = CInt(0)

        ' Rebuilds the wedge-set forces first, so this method does not depend on an earlier call.
        ' Their row count fixes the output size.
        CalcularForcesRemanentsTotalsDespresDelFregament(m_PrecisioIntegral, m_NumeroDePartsPerFerSimpson, Me.m_MatriuDeForcesRemanentsDespresDeTotElFregament)

        UltimIndex = UBound(m_MatriuDeForcesRemanentsDespresDeTotElFregament)

        ReDim Me.m_VariacioDePerduesDiferides(UltimIndex, 1)
        ReDim m_ForcesFinals(UltimIndex, 1)

        Dim CoefEquivalencia As Double
        ' With no trams the loop does nothing, and both output tables keep the zero values from
        ' ReDim.
        Dim NumTrams As Integer = CInt(Trams.ComptarNumeroDeTrams)
        Dim ForcaRemanent As Double
        Dim IdxFinal As Integer
        Dim TermeRelaxacio, TermeRetraccio, CoefRelaxacio, CoeficientS, EdatFinal, EdatCarrega As Double
        Dim IdxTram As Integer
        Dim EdatRetraccio, Perimetre As Double

        ' Each tram covers the rows from IdxInici to the last row with X at or below its
        ' accumulated length, so grid X must be measured from the beam start. A boundary row is
        ' computed for both trams, and the later tram's value is kept. The last tram runs to the
        ' final row. Area, perimeter, centroid height and inertia are converted from cm to m
        ' (divided by 100², 100, 100 and 100⁴).
        For IdxTram = 0 To NumTrams - 1

            'Mòdul d'elasticitat de l'armadura activa
            ModulAcer = CDbl(ModulElasticitatDeLaArmaduraActiva)

            'Mòdul d'elasticitat del formigó
            ModulFormigo = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Material.ModulEx)

            'fck
            Fck = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Material.fckA28Dies)

            'Coeficient de seguretat
            CoeficientS = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Material.CoeficientS)

            'Data de posada en càrrega
            EdatCarrega = CDbl(EdatDePostEnCarrega)

            'Data de començament de la retracció
            EdatRetraccio = CDbl(EdatComençamentRetraccio)

            'Data final de l'interval
            EdatFinal = CDbl(EdatAEstudiar)

            'Humitat relativa
            Humitat = CDbl(HumitatRelativa)

            'Àrea de la secció
            AreaSeccio = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Seccio.Area / (100 ^ 2))

            'Perímetre de la secció
            Perimetre = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Seccio.Perimetre / 100)

            'Àrea de les armadures actives
            AreaActiva = CDbl(AreaArmaduresActives)

            'Coeficient de relaxació de l'acer
            CoefRelaxacio = CDbl(CoeficientRelaxacioAcer)

            'La inèrcia o segon moment de la secció respecte del CDG entorn de l'eix horitzontal (InerciaY de Clase_Seccio).
            Inercia = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Seccio.InerciaY / (100 ^ 4))

            'Coeficient d'envelliment
            CoefEnvelliment = CDbl(CoeficientEnvelliment)

            'Centre de gravetat de la secció des del punt inferior de la mateixa (mesurant sempre en positiu)
            CentreGravetat = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Seccio.CentreDeGravetatZ / 100)

            K3Seccio = CDbl(Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Seccio.K3 / 100)

            'La longitud acumulada dels trams
            LongitudAcumulada = LongitudAcumulada + Trams.EntrarDinsDelComponentDeLaColeccio(IdxTram).Longitud

            If IdxTram = NumTrams - 1 Then

                For Idx = IdxInici To UltimIndex

                    ' The modulus ratio, creep coefficient and shrinkage coefficient do not depend
                    ' on the row, so they come out the same for every row of a tram.
                    CoefEquivalencia = ModulAcer / Formigo.CalcularModulDeDeformacioLongitudinal(EdatFinal, CoeficientS, ModulFormigo)
                    CoefFluencia = Formigo.CalcularCoeficientFluencia(Fck, Humitat, AreaSeccio, Perimetre, EdatCarrega, EdatFinal, CoeficientS)
                    ' The concrete stress at the tendon is taken as the given fraction of fck, not
                    ' derived from the forces in this table.
                    TermeFluencia = -(CoefEquivalencia * CoefFluencia * (TanPerUTensioFormigoAlCDGArmaduresActives * Fck))

                    CoefRetraccio = Formigo.CalcularCoeficientRetraccioEstructuresAlAire(Fck, Humitat, AreaSeccio, Perimetre, EdatRetraccio, EdatFinal, CoeficientS)
                    TermeRetraccio = ModulAcer * CoefRetraccio

                    ForcaRemanent = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1)
                    ' Relaxation term: −0.8 × relaxation coefficient × tendon stress P/Ap, using
                    ' this row's force after wedge set.
                    TermeRelaxacio = -0.8 * (CoefRelaxacio * (ForcaRemanent / AreaActiva))

                    QuantiaEquivalent = CoefEquivalencia * (AreaActiva / AreaSeccio)

                    Excentricitat = Me.PosicioZDelTendo(m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)) - CentreGravetat
                    ' Only e² enters, so the sign of the eccentricity does not affect the result.
                    FactorExcentricitat = 1 + AreaSeccio * (Excentricitat ^ 2) / Inercia
                    FactorEnvelliment = 1 + CoefEnvelliment * CoefFluencia
                    ' Example: n=6, Ap/A=0.005, A=0.5, e=0.3, I=0.05, χ=0.8 and φ=2 give 1 +
                    ' 0.03·1.9·2.6 ≈ 1.148.
                    Denominador = 1 + QuantiaEquivalent * FactorExcentricitat * FactorEnvelliment
                    'EXPLICITO LA VARIACIÓ DE PÈRDUES DIFERIDES
                    VariacioPerdua = (TermeFluencia + TermeRetraccio + TermeRelaxacio) / Denominador * AreaActiva

                    m_VariacioDePerduesDiferides(Idx, 0) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)
                    m_VariacioDePerduesDiferides(Idx, 1) = VariacioPerdua

                    m_ForcesFinals(Idx, 0) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)
                    ' The variation is added to the force, so negative terms reduce it.
                    m_ForcesFinals(Idx, 1) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1) + m_VariacioDePerduesDiferides(Idx, 1)
                Next

            Else
                ' Last row of this tram: the row with the largest X not beyond the accumulated
                ' tram length, or 0 if none qualifies.
                IdxFinal = CInt(BuscarPuntMesProperALaLongitud(LongitudAcumulada, m_MatriuDeForcesRemanentsDespresDeTotElFregament))

                For Idx = IdxInici To IdxFinal

                    CoefEquivalencia = ModulAcer / Formigo.CalcularModulDeDeformacioLongitudinal(EdatFinal, CoeficientS, ModulFormigo)
                    CoefFluencia = Formigo.CalcularCoeficientFluencia(Fck, Humitat, AreaSeccio, Perimetre, EdatCarrega, EdatFinal, CoeficientS)
                    TermeFluencia = -(CoefEquivalencia * CoefFluencia * (TanPerUTensioFormigoAlCDGArmaduresActives * Fck))

                    CoefRetraccio = Formigo.CalcularCoeficientRetraccioEstructuresAlAire(Fck, Humitat, AreaSeccio, Perimetre, EdatRetraccio, EdatFinal, CoeficientS)
                    TermeRetraccio = ModulAcer * CoefRetraccio

                    ForcaRemanent = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1)
                    TermeRelaxacio = -0.8 * (CoefRelaxacio * (ForcaRemanent / AreaActiva))

                    QuantiaEquivalent = CoefEquivalencia * (AreaActiva / AreaSeccio)

                    Excentricitat = PosicioZDelTendo(m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)) - CentreGravetat
                    FactorExcentricitat = 1 + AreaSeccio * (Excentricitat ^ 2) / Inercia
                    FactorEnvelliment = 1 + CoefEnvelliment * CoefFluencia
                    Denominador = 1 + QuantiaEquivalent * FactorExcentricitat * FactorEnvelliment

                    'EXPLICITO LA VARIACIÓ DE PÈRDUES DIFERIDES
                    VariacioPerdua = (TermeFluencia + TermeRetraccio + TermeRelaxacio) / Denominador * AreaActiva

                    m_VariacioDePerduesDiferides(Idx, 0) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)
                    m_VariacioDePerduesDiferides(Idx, 1) = VariacioPerdua

                    m_ForcesFinals(Idx, 0) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)
                    m_ForcesFinals(Idx, 1) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1) + m_VariacioDePerduesDiferides(Idx, 1)
                Next
                IdxInici = IdxFinal
            End If
        Next

        ForcesFinals = m_ForcesFinals

    End Sub

    ''' <summary>
    ''' Friction loss P0 − P(x) per row. It reads m_MatriuDeForcesRemanents, so a friction-force
    ''' calculation must have run first, and the row count is that of the grid used there.
    ''' </summary>
    Public Sub CalcularMatriuPerduesFregament(ByRef MatriuPerduesFregament(,) As Double)
        Dim Idx As Integer

        Dim UltimIndex As Integer = UBound(Me.m_MatriuDeForcesRemanents)

        ReDim MatriuPerduesFregament(UltimIndex, 1)
        ReDim m_MatriuPerduesFregament(UltimIndex, 1)

        For Idx = 0 To UltimIndex

            m_MatriuPerduesFregament(Idx, 0) = m_MatriuDeForcesRemanents(Idx, 0)

            ' Example: 1000 − 961 = 39.
            m_MatriuPerduesFregament(Idx, 1) = m_ForçaPosttesatInicial - m_MatriuDeForcesRemanents(Idx, 1)

            MatriuPerduesFregament = m_MatriuPerduesFregament

        Next

    End Sub

    ''' <summary>
    ''' Instantaneous loss, friction plus wedge set, read from the table left by
    ''' CalcularForcesRemanentsTotalsDespresDelFregament.
    ''' </summary>
    Public Sub CalcularMatriuPerduesInstantanies(ByRef MatriuPerduesInstantanies(,) As Double)
        Dim Idx As Integer

        Dim UltimIndex As Integer = UBound(Me.m_MatriuDeForcesRemanentsDespresDeTotElFregament)

        ReDim MatriuPerduesInstantanies(UltimIndex, 1)
        ReDim m_MatriuPerduesInstantanies(UltimIndex, 1)

        For Idx = 0 To UltimIndex

            m_MatriuPerduesInstantanies(Idx, 0) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)

            m_MatriuPerduesInstantanies(Idx, 1) = m_ForçaPosttesatInicial - m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1)

            MatriuPerduesInstantanies = m_MatriuPerduesInstantanies

        Next

    End Sub

    ''' <summary>
    ''' The sign is flipped so that a force reduction appears as a positive loss. Needs
    ''' CalcularLastForces first.
    ''' </summary>
    Public Sub CalcularMatriuPerduesDiferides(ByRef MatriuPerduesDiferides(,) As Double)
        Dim Idx As Integer

        Dim UltimIndex As Integer = UBound(Me.m_VariacioDePerduesDiferides)

        ReDim MatriuPerduesDiferides(UltimIndex, 1)
        ReDim m_MatriuPerduesDiferides(UltimIndex, 1)

        For Idx = 0 To UltimIndex

            m_MatriuPerduesDiferides(Idx, 0) = m_VariacioDePerduesDiferides(Idx, 0)

            m_MatriuPerduesDiferides(Idx, 1) = -m_VariacioDePerduesDiferides(Idx, 1)

            MatriuPerduesDiferides = m_MatriuPerduesDiferides

        Next

    End Sub

    ''' <summary>
    ''' Total loss as jack force minus final force. Needs CalcularLastForces first.
    ''' </summary>
    Public Sub CalcularMatriuPerduesFinals(ByRef MatriuPerduesTotals(,) As Double)
        Dim Idx As Integer

        Dim UltimIndex As Integer = UBound(Me.m_ForcesFinals)

        ReDim MatriuPerduesTotals(UltimIndex, 1)
        ReDim m_MatriuPerduesTotals(UltimIndex, 1)

        For Idx = 0 To UltimIndex

            m_MatriuPerduesTotals(Idx, 0) = m_ForcesFinals(Idx, 0)

            m_MatriuPerduesTotals(Idx, 1) = m_ForçaPosttesatInicial - m_ForcesFinals(Idx, 1)

            MatriuPerduesTotals = m_MatriuPerduesTotals

        Next

    End Sub

    ''' <summary>
    ''' Final tendon stress F/Ap as a fraction of ValorDefpk. Example: 1400 over 0.001 with
    ''' ValorDefpk 1.8e6 gives about 0.778.
    ''' </summary>
    Public Sub CalcularMatriuTanPerUfpk(ByRef MatriuTanPerUfpk(,) As Double, ByVal SeccioArmaduraActiva As Double, ByVal ValorDefpk As Double)
        Dim Idx As Integer

        Dim UltimIndex As Integer = UBound(Me.m_ForcesFinals)

        ReDim MatriuTanPerUfpk(UltimIndex, 1)

        For Idx = 0 To UltimIndex

            MatriuTanPerUfpk(Idx, 0) = m_ForcesFinals(Idx, 0)

            MatriuTanPerUfpk(Idx, 1) = (m_ForcesFinals(Idx, 1) / SeccioArmaduraActiva) / ValorDefpk

        Next

    End Sub

    ''' <summary>
    ''' Linear interpolation of the friction-force table at CoordX. Every call first rebuilds the
    ''' grid and reruns the whole friction chain, so the result reflects the current points, flags
    ''' and any active shift. Returns 0 when CoordX lies outside the table's X range.
    ''' </summary>
    Public Function InterpolacioDeLesForcesRemanents(ByVal CoordX As Double) As Double                      'Aquesta funció utilitza el mateix procediment d'interpolació que el que hem utilitzat per a les forces equivalents
        'La interpolació retorna un punt aproximat per una llei recta.

        'Primer busca les coordenades X entre les quals hi hagi el valor que s'ha demanat

        Dim UltimIndex As Long
        Dim XInferior, XSuperior As Double
        Dim ForcaInferior As Double
        Dim UltimIndexX As Long

        CalcularVectorX()
        UltimIndexX = UBound(m_VectorOnEmmagatzemoElsValorsX)

        CalcularForcesRemanentsDespresDelFregament(m_MatriuDeForcesRemanents)

        ' The force table was built on the same grid, so the grid's last index is also the table's
        ' last index.
        UltimIndex = UltimIndexX
        If CoordX > m_MatriuDeForcesRemanents(CInt(UltimIndex), 0) Then
            Exit Function
        ElseIf CoordX < m_MatriuDeForcesRemanents(0, 0) Then
            Exit Function
        Else
            Dim DistanciaMaxima As Double = 1.0E+100
            Dim IdxInferior As Long
            Dim Idx As Long

            ' DistanciaMaxima is never lowered, so IdxInferior ends as the last row with X below
            ' CoordX. On an ascending grid that is the row just before CoordX.
            For Idx = 0 To UltimIndex
                If CoordX = m_MatriuDeForcesRemanents(CInt(Idx), 0) Then
                    InterpolacioDeLesForcesRemanents = (m_MatriuDeForcesRemanents(CInt(Idx), 1))
                    Exit Function
                ElseIf CoordX > m_MatriuDeForcesRemanents(CInt(Idx), 0) Then
                    If (CoordX - m_MatriuDeForcesRemanents(CInt(Idx), 0)) < DistanciaMaxima Then
                        IdxInferior = Idx
                    End If
                End If
            Next

            XInferior = m_MatriuDeForcesRemanents(CInt(IdxInferior), 0)
            XSuperior = m_MatriuDeForcesRemanents(CInt(IdxInferior + 1), 0)
            ForcaInferior = m_MatriuDeForcesRemanents(CInt(IdxInferior), 1)
            ' Example: rows (0, 1000) and (2, 980) at CoordX 0.5 give 1000 + (−20/2)·0.5 = 995.
            InterpolacioDeLesForcesRemanents = ForcaInferior + ((m_MatriuDeForcesRemanents(CInt(IdxInferior + 1), 1) - ForcaInferior) / (XSuperior - XInferior)) * (CoordX - XInferior)

        End If

    End Function

    ''' <summary>
    ''' Match on both columns exactly; used so that repeated insertions of the same pair are
    ''' skipped.
    ''' </summary>
    Private Function LaParellaDeValorsJaExisteixALaMatriu(ByVal Matriu(,) As Double, ByVal ValorX As Double, ByVal ValorZ As Double) As Boolean
        Dim UltimIndex, Idx As Integer

        UltimIndex = UBound(Matriu)

        For Idx = 0 To UltimIndex
            If ValorX = Matriu(Idx, 0) Then
                If ValorZ = Matriu(Idx, 1) Then
                    Return True
                End If
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Exact equality test, used to keep duplicate X values out of the grid vector.
    ''' </summary>
    Private Function ELValorJaExisteixAlVector(ByVal Vector() As Double, ByVal ValorX As Double) As Boolean
        Dim UltimIndex, Idx As Integer

        UltimIndex = UBound(Vector)

        For Idx = 0 To UltimIndex
            If ValorX = Vector(Idx) Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Returns an enlarged copy of the two-column table with (ValorX, ValorZ) placed after the row
    ''' with the largest X not above ValorX. When several rows share that X, the first is chosen. If
    ''' no row qualifies, the anchor stays 0 and the new row becomes row 1.
    ''' </summary>
    Private Sub InsertarValorAMatriu(ByRef MatriuAModificar(,) As Double, ByRef ValorX As Double, ByRef ValorZ As Double)

        Dim NumCol As Integer
        Dim DespresEnXModinusXZero As Integer
        Dim Inc As Double
        Dim ValorDeLaVariable As Double
        Dim Matriu1(1, 1) As Double

        If LaParellaDeValorsJaExisteixALaMatriu(MatriuAModificar, ValorX, ValorZ) = True Then
            Exit Sub
        End If

        NumCol = UBound(MatriuAModificar)
        ReDim Matriu1(NumCol + 1, 1)
        ' The result is built in m_MatriuAuxiliar and handed back by reference. The next call
        ' ReDims that field to a fresh array, so earlier results are not overwritten.
        ReDim m_MatriuAuxiliar(NumCol + 1, 1)

        'Aquestos dos ifs poden ser substituits per un de múltiple. Ara estan separats perquè el primer cas és per matrius (1) on l'abscissa X creix
        'i (2) on decreix
        'MOLT ATENCIÓ: AQUEST SEGON CAS TÉ MOLT POC SENTIT PERQUÈ EN CAS QUE LA CORBA FOS DECREIXENT PER UNA PART I CREIXENT DESPRÉS
        'EL SISTEMA NO FUNCIONARIA (SÓN POSSIBLES TRES CASOS. UN QUE LA CORBA FOS CREIXENT A ESQUERRA I DECREIXENT A DRETA, UN ALTRE AMB LES
        'CONDICIONS COMPLEMENTÀRIES I FINALMENT LA TERCERA POSSIBLE MANERA QUE TINGUÉS EL TENDÓ LA CORBA TRENCADA, CAS QUE ELS DOS PRIMERS SÓN ESPECIALS
        'D'AQUEST).

        If CurvaturesActivades = True Then
            NumCol = (UBound(MatriuAModificar))
            Inc = (1.0E+100)
            ValorDeLaVariable = (1.0E+100)

            Dim IdxBusqueda As Double
            For IdxBusqueda = 0 To NumCol
                If MatriuAModificar(CInt(IdxBusqueda), 0) <= ValorX Then
                    Inc = (ValorX - MatriuAModificar(CInt(IdxBusqueda), 0))

                    If Inc < ValorDeLaVariable Then
                        DespresEnXModinusXZero = CInt(IdxBusqueda)
                        ValorDeLaVariable = (Inc)
                    End If
                End If
            Next

            ' If ValorX already exists and ValorZ equals the value of the row before it, the new
            ' row goes before the existing one. At an inflection, the row just to the left carries
            ' the left parabola's curvature, so the left value lands ahead of the grid's right
            ' value.
            If ValorX = MatriuAModificar(DespresEnXModinusXZero, 0) And ValorZ = MatriuAModificar(DespresEnXModinusXZero - 1, 1) Then
                DespresEnXModinusXZero = DespresEnXModinusXZero - 1
            End If

            Dim Idx As Double
            ' Rows up to the anchor are copied, the new row follows, and the remaining rows shift
            ' down by one.
            For Idx = 0 To (DespresEnXModinusXZero)
                m_MatriuAuxiliar(CInt(Idx), 0) = MatriuAModificar(CInt(Idx), 0)
                m_MatriuAuxiliar(CInt(Idx), 1) = MatriuAModificar(CInt(Idx), 1)
            Next

            For Idx = (DespresEnXModinusXZero) + 1 To (DespresEnXModinusXZero) + 1
                m_MatriuAuxiliar(CInt(Idx), 0) = ValorX
                m_MatriuAuxiliar(CInt(Idx), 1) = ValorZ
            Next

            For Idx = (DespresEnXModinusXZero) + 1 To NumCol
                m_MatriuAuxiliar(CInt(Idx + 1), 0) = MatriuAModificar(CInt(Idx), 0)
                m_MatriuAuxiliar(CInt(Idx + 1), 1) = MatriuAModificar(CInt(Idx), 1)
            Next

            Matriu1 = m_MatriuAuxiliar
            ReDim MatriuAModificar(NumCol + 1, 1)
            MatriuAModificar = Matriu1
        Else
            ' Without the curvature flag, the new row always goes right after the anchor row.
            NumCol = (UBound(MatriuAModificar))
            Inc = (1.0E+100)
            ValorDeLaVariable = (1.0E+100)

            Dim IdxBusqueda As Double
            For IdxBusqueda = 0 To NumCol

                If MatriuAModificar(CInt(IdxBusqueda), 0) < ValorX Or MatriuAModificar(CInt(IdxBusqueda), 0) = ValorX Then

                    Inc = (ValorX - MatriuAModificar(CInt(IdxBusqueda), 0))

                    If Inc < ValorDeLaVariable Then
                        DespresEnXModinusXZero = CInt(IdxBusqueda)
                        ValorDeLaVariable = (Inc)
                    End If
                End If
            Next

            Dim Idx As Double
            For Idx = 0 To (DespresEnXModinusXZero)
                m_MatriuAuxiliar(CInt(Idx), 0) = MatriuAModificar(CInt(Idx), 0)
                m_MatriuAuxiliar(CInt(Idx), 1) = MatriuAModificar(CInt(Idx), 1)
            Next

            For Idx = (DespresEnXModinusXZero) + 1 To (DespresEnXModinusXZero) + 1
                m_MatriuAuxiliar(CInt(Idx), 0) = ValorX
                m_MatriuAuxiliar(CInt(Idx), 1) = ValorZ
            Next

            For Idx = (DespresEnXModinusXZero) + 1 To NumCol
                m_MatriuAuxiliar(CInt(Idx + 1), 0) = MatriuAModificar(CInt(Idx), 0)
                m_MatriuAuxiliar(CInt(Idx + 1), 1) = MatriuAModificar(CInt(Idx), 1)
            Next

            Matriu1 = m_MatriuAuxiliar
            ReDim MatriuAModificar(NumCol + 1, 1)
            MatriuAModificar = Matriu1

        End If
    End Sub

    ''' <summary>
    ''' The anchor is the element closest below ValorX, strictly less than it. If there is none, it
    ''' stays 0 and the value becomes element 1. Example: [0, 2, 4] with 3 gives [0, 2, 3, 4].
    ''' </summary>
    Private Sub InsertarValorAVector(ByRef VectorAModificar() As Double, ByRef ValorX As Double)
        'S'insereix el valor ValorX després de la posició DespresEnXModinusXZero. Els altres subíndexs augmenten en una posició
        Dim NumsVect As Integer
        Dim DespresEnXModinusXZero As Integer
        Dim Inc As Double
        Dim ValorDeLaVariable As Double
        Dim Vector1(1) As Double
        Dim IdxBusqueda, Idx As Double

        If ELValorJaExisteixAlVector(VectorAModificar, ValorX) = True Then
            Exit Sub
        End If

        NumsVect = UBound(VectorAModificar)

        ReDim Vector1(NumsVect + 1)
        ReDim m_VectorAuxiliar(NumsVect + 1)

        NumsVect = (UBound(VectorAModificar))
        Inc = (1.0E+100)
        ValorDeLaVariable = (1.0E+100)

        For IdxBusqueda = 0 To NumsVect

            If VectorAModificar(CInt(IdxBusqueda)) < ValorX Then

                Inc = (ValorX - VectorAModificar(CInt(IdxBusqueda)))

                If Inc < ValorDeLaVariable Then
                    DespresEnXModinusXZero = CInt(IdxBusqueda)
                    ValorDeLaVariable = (Inc)
                End If
            End If
        Next


        For Idx = 0 To (DespresEnXModinusXZero)
            m_VectorAuxiliar(CInt(Idx)) = VectorAModificar(CInt(Idx))
        Next

        For Idx = (DespresEnXModinusXZero) + 1 To (DespresEnXModinusXZero) + 1
            m_VectorAuxiliar(CInt(Idx)) = ValorX
        Next

        For Idx = (DespresEnXModinusXZero) + 1 To NumsVect
            m_VectorAuxiliar(CInt(Idx + 1)) = VectorAModificar(CInt(Idx))
        Next

        ' As in the matrix version, the returned array is the one held by m_VectorAuxiliar, which
        ' the next call replaces.
        Vector1 = m_VectorAuxiliar
        ReDim VectorAModificar(NumsVect + 1)
        VectorAModificar = Vector1
    End Sub

    ''' <summary>
    ''' Index of the point with the nearest smaller X, or −1 if there is none. With equal distances
    ''' the later collection index wins because of &lt;=.
    ''' </summary>
    Private Function BuscarPuntAnterior(ByVal Punt As Integer) As Integer

        BuscarPuntAnterior = -1

        Dim i, NumPunts As Integer

        Dim DistanciaCoordenadaX As Double
        Dim DistanciaIncremental As Double

        DistanciaCoordenadaX = m_ColPunts(Punt).CoordenadaX
        DistanciaIncremental = (1.0E+100)
        NumPunts = CInt(m_ColPunts.ComptarNumeroDePunts)

        For i = 0 To NumPunts - 1
            Dim PuntActual As CPunt = m_ColPunts(i)
            If PuntActual.CoordenadaX < DistanciaCoordenadaX Then
                If Math.Abs(PuntActual.CoordenadaX - DistanciaCoordenadaX) <= DistanciaIncremental Then
                    DistanciaIncremental = Math.Abs(PuntActual.CoordenadaX - DistanciaCoordenadaX)
                    BuscarPuntAnterior = i
                End If
            End If
            PuntActual = Nothing
        Next
    End Function

    ''' <summary>
    ''' Index of the point with the nearest larger X, or −1 if there is none. With equal distances
    ''' the earlier index is kept.
    ''' </summary>
    Private Function BuscarPuntPosterior(ByVal Punt As Integer) As Integer

        BuscarPuntPosterior = -1

        Dim i, NumPunts As Integer

        Dim DistanciaCoordenadaX As Double
        Dim DistanciaIncremental As Double

        DistanciaCoordenadaX = m_ColPunts(Punt).CoordenadaX
        DistanciaIncremental = (1.0E+100)
        NumPunts = CInt(m_ColPunts.ComptarNumeroDePunts)

        For i = 0 To NumPunts - 1
            Dim PuntActual As CPunt = m_ColPunts(i)
            If Math.Abs(DistanciaCoordenadaX - PuntActual.CoordenadaX) < DistanciaIncremental Then
                If PuntActual.CoordenadaX > DistanciaCoordenadaX Then
                    DistanciaIncremental = Math.Abs(DistanciaCoordenadaX - PuntActual.CoordenadaX)
                    BuscarPuntPosterior = i
                End If
            End If
            PuntActual = Nothing
        Next
    End Function

    'FET DES DEL 23 DE MARÇ FINS AL 29 DE MARÇ DE 2010
    Public Sub CalcularMatriuDeMomentsACausaDelPosttensat(ByRef MatriuDeMomentsACausaDelPosttensat(,) As Double) 'NomesIndeterminats
        ' Moment as force times tendon height per row. Forces come first, then Z on a grid rebuilt
        ' with the same flags, so rows pair by index.
        CalcularForcesRemanentsTotalsDespresDelFregament(m_PrecisioIntegral, m_NumeroDePartsPerFerSimpson, m_MatriuDeForcesRemanentsDespresDeTotElFregament)
        CalcularMatriuZ(m_MatriuOnEmmagatzemoElsValorsZ)

        Dim Idx, UltimIndex As Integer
        UltimIndex = UBound(m_MatriuDeForcesRemanentsDespresDeTotElFregament)

        ReDim m_MatriuDeMomentsACausaDelPosttensat(UltimIndex, 1)
        ReDim MatriuDeMomentsACausaDelPosttensat(UltimIndex, 1)

        For Idx = 0 To UltimIndex
            m_MatriuDeMomentsACausaDelPosttensat(Idx, 0) = m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0)
            m_MatriuDeMomentsACausaDelPosttensat(Idx, 1) = (m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1) * m_MatriuOnEmmagatzemoElsValorsZ(Idx, 1))
        Next

        MatriuDeMomentsACausaDelPosttensat = m_MatriuDeMomentsACausaDelPosttensat
    End Sub

    ''' <summary>
    ''' Top fibre stress −P/A − M/W with W = Inercia/CentreDeGravetat. It recomputes the
    ''' post-tensioning moments first, which also refreshes the forces it reads.
    ''' </summary>
    Public Sub CalcularTensionsFibresSuperiorsPelPosttesat(ByRef MatriuDeTensionsFibresSuperiorsPelPosttensat(,) As Double, ByVal Inercia As Double, ByVal CentreDeGravetat As Double, ByVal AreaSeccio As Double)
        Dim Idx, UltimIndex As Integer
        Dim ModulResistent As Double
        Dim Seccio As New CSeccio
        CalcularMatriuDeMomentsACausaDelPosttensat(m_MatriuDeMomentsACausaDelPosttensat)

        UltimIndex = UBound(m_MatriuDeMomentsACausaDelPosttensat)

        ReDim m_MatriuDeTensionsFibresSuperiorsPelPosttensat(UltimIndex, 1)
        ReDim MatriuDeTensionsFibresSuperiorsPelPosttensat(UltimIndex, 1)
        ModulResistent = Inercia / CentreDeGravetat

        For Idx = 0 To UltimIndex
            m_MatriuDeTensionsFibresSuperiorsPelPosttensat(Idx, 0) = m_MatriuDeMomentsACausaDelPosttensat(Idx, 0)

            m_MatriuDeTensionsFibresSuperiorsPelPosttensat(Idx, 1) = -(m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1) / AreaSeccio) + -(m_MatriuDeMomentsACausaDelPosttensat(Idx, 1) / ModulResistent)
        Next

        MatriuDeTensionsFibresSuperiorsPelPosttensat = m_MatriuDeTensionsFibresSuperiorsPelPosttensat
    End Sub

    ''' <summary>
    ''' Bottom fibre stress −P/A + M/W with W = Inercia/(AlçadaSeccio − CentreDeGravetat). It only
    ''' reads the moments and forces left by an earlier call and does not recompute them.
    ''' </summary>
    Public Sub CalcularTensionsFibresInferiorsPelPosttensat(ByRef MatriuDeTensionsFibresInferiorsPelPosttensat(,) As Double, ByVal Inercia As Double, ByVal CentreDeGravetat As Double, ByVal AreaSeccio As Double, ByVal AlçadaSeccio As Double)
        Dim Idx As Integer
        Dim UltimIndex As Integer
        Dim ModulResistent As Double

        UltimIndex = UBound(m_MatriuDeMomentsACausaDelPosttensat)

        ReDim m_MatriuDeTensionsFibresInferiorsPelPosttensat(UltimIndex, 1)
        ReDim MatriuDeTensionsFibresInferiorsPelPosttensat(UltimIndex, 1)
        ModulResistent = Inercia / (AlçadaSeccio - CentreDeGravetat)

        For Idx = 0 To UltimIndex
            m_MatriuDeTensionsFibresInferiorsPelPosttensat(Idx, 0) = m_MatriuDeMomentsACausaDelPosttensat(Idx, 0)

            m_MatriuDeTensionsFibresInferiorsPelPosttensat(Idx, 1) = -(m_MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 1) / AreaSeccio) + m_MatriuDeMomentsACausaDelPosttensat(Idx, 1) / ModulResistent
        Next

        MatriuDeTensionsFibresInferiorsPelPosttensat = m_MatriuDeTensionsFibresInferiorsPelPosttensat
    End Sub

    'FET EL 30 DE MARÇ DE 2010
    Public Sub CalcularMatriuDeMomentsACausaDelPesPropi(ByRef MatriuDeMomentsACausaDelPesPropi(,) As Double, ByVal Biga As CBiga) 'NomesIndeterminats
        ' Self-weight moments from the given CBiga at each X of the post-tensioning moment table,
        ' which is recomputed first. Points are shifted so a negative leftmost X maps to 0, and
        ' Diferencia is added to each stored X. Example: a row at X=−5 asks the beam for its
        ' moment at 0.
        Dim Diferencia As Double
        CalcularMatriuDeMomentsACausaDelPosttensat(m_MatriuDeMomentsACausaDelPosttensat)

        Dim Idx As Integer
        Dim UltimIndex As Integer

        UltimIndex = UBound(m_MatriuDeMomentsACausaDelPosttensat)

        ReDim m_MatriuDeMomentsACausaDelPesPropi(UltimIndex, 1)
        ReDim MatriuDeMomentsACausaDelPesPropi(UltimIndex, 1)

        TransformarXInicialNegativaEnPositiva(m_ColPunts, Diferencia)

        For Idx = 0 To UltimIndex
            m_MatriuDeMomentsACausaDelPesPropi(Idx, 0) = m_MatriuDeMomentsACausaDelPosttensat(Idx, 0)

            m_MatriuDeMomentsACausaDelPesPropi(Idx, 1) = Biga.CalcularMomentEnQualsevolPuntDeLaBiga(m_MatriuDeMomentsACausaDelPosttensat(Idx, 0) + Diferencia)
        Next

        ' Restores the point coordinates changed by the shift above.
        AntitransformadaXinicialNegativa(m_ColPunts, Diferencia)

        MatriuDeMomentsACausaDelPesPropi = m_MatriuDeMomentsACausaDelPesPropi
    End Sub

    ''' <summary>
    ''' Top fibre stress −M/W with no axial term. It recomputes the self-weight moments, and through
    ''' them the post-tensioning moments.
    ''' </summary>
    Public Sub CalcularTensionsFibresSuperiorsPelPesPropi(ByRef MatriuDeTensionsFibresSuperiorsPelPesPropi(,) As Double, ByVal Inercia As Double, ByVal CentreDeGravetat As Double, ByVal AreaSeccio As Double, ByVal Biga As CBiga)
        CalcularMatriuDeMomentsACausaDelPesPropi(m_MatriuDeMomentsACausaDelPesPropi, Biga)

        Dim Idx As Integer
        Dim UltimIndex As Integer
        Dim ModulResistent As Double
        UltimIndex = UBound(m_MatriuDeMomentsACausaDelPesPropi)

        ReDim m_MatriuDeTensionsFibresSuperiorsPelPesPropi(UltimIndex, 1)
        ReDim MatriuDeTensionsFibresSuperiorsPelPesPropi(UltimIndex, 1)
        ModulResistent = Inercia / CentreDeGravetat

        For Idx = 0 To UltimIndex
            m_MatriuDeTensionsFibresSuperiorsPelPesPropi(Idx, 0) = m_MatriuDeMomentsACausaDelPesPropi(Idx, 0)
            m_MatriuDeTensionsFibresSuperiorsPelPesPropi(Idx, 1) = -(m_MatriuDeMomentsACausaDelPesPropi(Idx, 1) / ModulResistent)
        Next

        MatriuDeTensionsFibresSuperiorsPelPesPropi = m_MatriuDeTensionsFibresSuperiorsPelPesPropi
    End Sub

    ''' <summary>
    ''' Bottom fibre stress +M/W with W = Inercia/(AlçadaSeccio − CentreDeGravetat). It only reads
    ''' the self-weight moments left by an earlier call.
    ''' </summary>
    Public Sub CalcularTensionsFibresInferiorsPelPesPropi(ByRef MatriuDeTensionsFibresInferiorsPelPesPropi(,) As Double, ByVal Inercia As Double, ByVal CentreDeGravetat As Double, ByVal AreaSeccio As Double, ByVal AlçadaSeccio As Double)
        Dim Idx, UltimIndex As Integer
        Dim ModulResistent As Double
        Dim Seccio As New CSeccio

        UltimIndex = UBound(m_MatriuDeMomentsACausaDelPesPropi)

        ReDim m_MatriuDeTensionsFibresInferiorsPelPesPropi(UltimIndex, 1)
        ReDim MatriuDeTensionsFibresInferiorsPelPesPropi(UltimIndex, 1)
        ModulResistent = Inercia / (AlçadaSeccio - CentreDeGravetat)

        For Idx = 0 To UltimIndex
            m_MatriuDeTensionsFibresInferiorsPelPesPropi(Idx, 0) = m_MatriuDeMomentsACausaDelPesPropi(Idx, 0)
            m_MatriuDeTensionsFibresInferiorsPelPesPropi(Idx, 1) = m_MatriuDeMomentsACausaDelPesPropi(Idx, 1) / ModulResistent
        Next

        MatriuDeTensionsFibresInferiorsPelPesPropi = m_MatriuDeTensionsFibresInferiorsPelPesPropi
    End Sub

    ''' <summary>
    ''' Runs the stress methods in an order that gives each bottom-fibre call the moments its
    ''' preceding step has just stored. It then sums post-tensioning and self-weight stresses for
    ''' the top and bottom fibres row by row.
    ''' </summary>
    Public Sub CalcularResultatTotalTensionsALaBiga(ByRef MatriuDeResultatsDeTensions(,) As Double, ByVal Inercia As Double, ByVal CentreDeGravetat As Double, ByVal AreaSeccio As Double, ByVal AlçadaSeccio As Double, ByVal Biga As CBiga)
        CalcularTensionsFibresSuperiorsPelPosttesat(m_MatriuDeTensionsFibresSuperiorsPelPosttensat, Inercia, CentreDeGravetat, AreaSeccio)
        CalcularTensionsFibresInferiorsPelPosttensat(m_MatriuDeTensionsFibresInferiorsPelPosttensat, Inercia, CentreDeGravetat, AreaSeccio, AlçadaSeccio)
        CalcularMatriuDeMomentsACausaDelPesPropi(m_MatriuDeMomentsACausaDelPesPropi, Biga)
        CalcularTensionsFibresInferiorsPelPesPropi(m_MatriuDeTensionsFibresInferiorsPelPesPropi, Inercia, CentreDeGravetat, AreaSeccio, AlçadaSeccio)
        CalcularTensionsFibresSuperiorsPelPesPropi(m_MatriuDeTensionsFibresSuperiorsPelPesPropi, Inercia, CentreDeGravetat, AreaSeccio, Biga)

        Dim Idx As Integer
        Dim UltimIndex As Integer

        UltimIndex = UBound(m_MatriuDeTensionsFibresSuperiorsPelPosttensat)

        ReDim m_MatriuDeResultatsDeTensions(UltimIndex, 1)
        ReDim MatriuDeResultatsDeTensions(UltimIndex, 1)

        ReDim m_MatriuDeLaSumaDeTensionsSuperiorsPerElPesPropiIPelPostesat(UltimIndex, 1)
        ReDim m_MatriuDeLaSumaDeTensionsInferiorsPerElPesPropiIPelPostesat(UltimIndex, 1)

        For Idx = 0 To UltimIndex
            m_MatriuDeLaSumaDeTensionsSuperiorsPerElPesPropiIPelPostesat(Idx, 0) = m_MatriuDeMomentsACausaDelPosttensat(Idx, 0)
            m_MatriuDeLaSumaDeTensionsSuperiorsPerElPesPropiIPelPostesat(Idx, 1) = m_MatriuDeTensionsFibresSuperiorsPelPosttensat(Idx, 1) + m_MatriuDeTensionsFibresSuperiorsPelPesPropi(Idx, 1)

            m_MatriuDeLaSumaDeTensionsInferiorsPerElPesPropiIPelPostesat(Idx, 0) = m_MatriuDeMomentsACausaDelPosttensat(Idx, 0)
            m_MatriuDeLaSumaDeTensionsInferiorsPerElPesPropiIPelPostesat(Idx, 1) = m_MatriuDeTensionsFibresInferiorsPelPosttensat(Idx, 1) + m_MatriuDeTensionsFibresInferiorsPelPesPropi(Idx, 1)
        Next

        For Idx = 0 To UltimIndex
            m_MatriuDeResultatsDeTensions(Idx, 0) = m_MatriuDeMomentsACausaDelPosttensat(Idx, 0)
            ' Blends the top and bottom sums linearly with t = (CentreDeGravetat −
            ' z)/AlçadaSeccio, where z comes from the Z table. Example: CentreDeGravetat 0.5,
            ' AlçadaSeccio 1 and z 0.2 give 0.7·top + 0.3·bottom.
            m_MatriuDeResultatsDeTensions(Idx, 1) = m_MatriuDeLaSumaDeTensionsSuperiorsPerElPesPropiIPelPostesat(Idx, 1) * (1 - (((CentreDeGravetat - m_MatriuOnEmmagatzemoElsValorsZ(Idx, 1))) / (AlçadaSeccio))) + m_MatriuDeLaSumaDeTensionsInferiorsPerElPesPropiIPelPostesat(Idx, 1) * ((CentreDeGravetat - m_MatriuOnEmmagatzemoElsValorsZ(Idx, 1)) / (AlçadaSeccio))
        Next

        MatriuDeResultatsDeTensions = m_MatriuDeResultatsDeTensions
    End Sub

    ''' <summary>
    ''' Shifts every point's X by −XMinima when the leftmost X is negative and returns that shift in
    ''' Diferencia. Otherwise Diferencia keeps the caller's value, which the callers here initialise
    ''' to 0. The points change in place, so the collection shows shifted X until
    ''' AntitransformadaXinicialNegativa runs.
    ''' </summary>
    Private Sub TransformarXInicialNegativaEnPositiva(ByRef m_colPunts As CColPunts, ByRef Diferencia As Double)
        'Per fer les integrals el sistema necessita que X0,Y0 sempre sigui 0,0

        Dim Idx, NumPunts As Integer
        Dim ValorMinim, Desplaçament As Double
        Dim XMinima As Double

        'Busca quin és el punt amb X mínima
        NumPunts = CInt(m_colPunts.ComptarNumeroDePunts)
        ValorMinim = CDbl(1.0E+100)
        For Idx = 0 To NumPunts - 1
            If m_colPunts(Idx).CoordenadaX < ValorMinim Then
                ValorMinim = m_colPunts(Idx).CoordenadaX
                XMinima = ValorMinim
            End If
        Next

        If XMinima >= 0 Then
            Exit Sub
        Else
            Desplaçament = (0 - XMinima)
            Diferencia = Desplaçament
            For Idx = 0 To NumPunts - 1
                m_colPunts(Idx).CoordenadaX = m_colPunts(Idx).CoordenadaX + Diferencia
            Next
        End If
    End Sub

    ''' <summary>
    ''' Subtracts the same shift. A Diferencia of 0 leaves the points unchanged.
    ''' </summary>
    Private Sub AntitransformadaXinicialNegativa(ByRef m_colPunts As CColPunts, ByVal Diferencia As Double)
        Dim Idx, NumPunts As Integer

        'Aquesta condició evita que es faci innecessàriament el procediment en cas que la primera X de la biga sigui 0
        If Diferencia = 0 Then
            Exit Sub
        Else
            NumPunts = CInt(m_colPunts.ComptarNumeroDePunts)
            For Idx = 0 To NumPunts - 1
                m_colPunts(Idx).CoordenadaX = m_colPunts(Idx).CoordenadaX - Diferencia
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies column 0 in order and column 1 reversed. The source is ByVal, so the same field can
    ''' be both target and source: ReDim gives the target a new array while the source still names
    ''' the old one.
    ''' </summary>
    Private Sub GirarMatriu(ByRef MatriuGirada(,) As Double, ByVal MatriuAGirar(,) As Double)

        Dim Idx, UltimIndex As Integer

        UltimIndex = UBound(MatriuAGirar)
        ReDim MatriuGirada(UltimIndex, 1)

        Dim Ultim As Integer

        Ultim = UltimIndex

        For Idx = 0 To UltimIndex
            MatriuGirada(Idx, 0) = MatriuAGirar(Idx, 0)

            MatriuGirada(Idx, 1) = MatriuAGirar((Ultim) - Idx, 1)
        Next

    End Sub

    ''' <summary>
    ''' Writes the elements in reverse order into a newly sized array.
    ''' </summary>
    Private Sub GirarVector(ByRef VectorGirat() As Double, ByVal VectorAGirar() As Double)

        Dim Idx, UltimIndex As Integer

        UltimIndex = UBound(VectorAGirar)
        ReDim VectorGirat(UltimIndex)

        Dim Ultim As Integer

        Ultim = UltimIndex

        For Idx = 0 To UltimIndex
            VectorGirat(Idx) = VectorAGirar((Ultim) - Idx)

            VectorGirat(Idx) = VectorAGirar((Ultim) - Idx)
        Next

    End Sub

    ''' <summary>
    ''' Returns the row whose X is at or below LongitudAcumulada and closest to it, or 0 if there is
    ''' none. Example: X values 0, 1, 2.5, 4 with 3 give row 2. With no return type declared, the
    ''' result comes back as Object, and the caller converts it.
    ''' </summary>
    Public Function BuscarPuntMesProperALaLongitud(ByVal LongitudAcumulada As Double, ByVal MatriuDeForcesRemanentsDespresDeTotElFregament(,) As Double) 'NOMÉS INDETERMINADES
        Dim PuntMesProper As Integer
        Dim DistanciaMinima As Double = 1.0E+20
        Dim DiferenciaX As Double
        Dim Idx, UltimIndex As Integer
        UltimIndex = UBound(MatriuDeForcesRemanentsDespresDeTotElFregament)

        For Idx = 0 To UltimIndex
            If LongitudAcumulada - MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0) >= CDbl(0) Then
                DiferenciaX = (LongitudAcumulada - MatriuDeForcesRemanentsDespresDeTotElFregament(Idx, 0))

                If DiferenciaX < DistanciaMinima Then
                    PuntMesProper = Idx
                    DistanciaMinima = DiferenciaX
                End If
            End If
        Next

        Return PuntMesProper
    End Function
End Class
