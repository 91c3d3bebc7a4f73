' Draws the tendon elevation on FrmTendons: the tendon profile along all spans, the inflexion
' points on it, and a row of discretisation points labelled with their position ratios, plus
' clearing of the active form. Each drawing method rebuilds the same world window from scratch.
' The total length of the spans sets the horizontal extent and the deepest section sets the
' vertical one, and fixed fractions place the plot before MdlPrincipal's transforms map it to
' pixels. DibuixarTraçatDelsTendons builds a CTendo from the global settings and the PuntDinsTram
' points and stores it in MdlPrincipal.m_Tendo. It then calls DibuixarTotsElsPuntsDeInflexió,
' which reads heights back through PosicioZDelTendo, so the trace must run before the inflexion
' points are drawn. Heights in different spans are shifted so that they refer to the centroid of
' one reference span, the one whose drawn centroid sits highest.
Imports Clase_Seccio
Imports ClasseTendo

Partial Module MdlGrafics

    ''' <summary>
    ''' Marks one inflexion point for each consecutive pair of PuntDinsTram points, at the fraction
    ''' DistanciaPuntInflexio of the way from a point towards the next one, or towards the end of
    ''' its span, with its height taken from MdlPrincipal.m_Tendo. It needs m_Tendo to hold the
    ''' tendon built from the current points.
    ''' </summary>
    Public Sub DibuixarTotsElsPuntsDeInflexió()
        Dim PosicioYMaxima As Double
        Dim DeltaX As Double
        Dim DistanciaTotal As Double
        Dim d1inicial As Integer

        Dim Height As Double
        Dim PosicioYBase As Double
        Dim PosicioYCentreGravetat As Double
        Dim Solid2Tram As Double
        Dim SolidMax As Double
        Dim Solid As Double
        Dim LongitudTotalEnY As Double
        Dim Width As Double
        Dim DistanciaMaxima As Double
        Dim ValorMaximDelPerlatEnX As Double
        Dim ValorMaximDelPerlatEnY As Double
        Dim LongitudTotalEnX As Double
        Dim MargeInferior As Double
        Dim ValorCentreGravetatZSeccioAmbDistEsquerraNegativa As Double
        Dim ValorCentreGravetatZSeccioAmbDEsquerraInicial As Double
        Dim x4 As Double
        Dim y4 As Double
        Dim DeltaY As Double
        Dim MargeDret As Double

        Dim aux1 As Integer
        Dim PrimerTram As Integer

        Dim LongitudDelTram As Double
        Dim DistanciaBaseSolid As Double

        Dim ColorTram As Color = Color.Black
        Dim ColorSmax As Color = Color.White

        Dim MargeEsquerra As Double
        Dim OcupacioHoritzontal As Double
        Dim AmpladaUtil As Double
        Dim MargeSuperior As Double
        Dim OcupacioVertical As Double
        Dim AlçadaUtil As Double

        Dim NumeroPunts As Integer
        Dim NumeroTrams As Integer

        Dim LongitudDelPerlatEnY As Double
        Dim LongitudDelPerlatEnX As Double
        Dim DistanciaEntreLaseccioPrimeraIPunt As Double
        Dim AntX As Double

        Dim Punt As Integer
        Dim CrearTendo3D As Boolean
        Dim aux As Integer
        Dim TramActual As Integer
        Dim TramDelPunt As Integer
        Dim AntC As Integer

        Dim XInicial As Double
        Dim XFinal As Double
        Dim YInicial As Double
        Dim YFinal As Double

        ' PrimerTram holds the span count here, so the loop visits each span once while
        ' DistanciaTotal sums their lengths.
        PrimerTram = MdlPrincipal.Trams.ComptarNumeroDeTrams
        Solid = 0

        For aux1 = 0 To PrimerTram - 1
            DistanciaTotal = DistanciaTotal + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Longitud
            ' The vertical scale comes from the deepest span: K2 / 100 for circular
            ' sections, K3 / 100 for the others except generic ones, and a fixed 0.3 for generic
            ' ones. With no spans, SolidMax and DistanciaTotal stay 0 and all extents collapse
            ' to zero.
            Dim m_Seccio As CSeccio = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio
            If m_Seccio.K1 = TipusSeccio.Circular Then
                Solid2Tram = CDbl(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio.K2 / 100)
            ElseIf m_Seccio.K1 = TipusSeccio.Generica Then
                Solid2Tram = 0.3
            Else
                Solid2Tram = CDbl(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio.K3 / 100)
            End If
            m_Seccio = Nothing
            If Solid2Tram > Solid Then
                Solid = Solid2Tram
            End If
        Next

        DistanciaMaxima = DistanciaTotal
        SolidMax = Solid

        ' The pixel extents handed to the transforms are taken from FrmPrincipal.Size in all three
        ' drawing methods here.
        Dim AreaGraphics As Size = FrmPrincipal.Size
        Width = AreaGraphics.Width
        AreaGraphics = FrmPrincipal.Size
        Height = AreaGraphics.Height

        'PLOT ZONA
        MargeSuperior = 0.52
        MargeEsquerra = 0.05
        AmpladaUtil = 0.9
        AlçadaUtil = 0.4
        OcupacioVertical = 0.3
        OcupacioHoritzontal = 0.9

        MargeInferior = 1 - MargeSuperior - AlçadaUtil
        MargeDret = 1 - MargeEsquerra - AmpladaUtil

        ValorMaximDelPerlatEnX = DistanciaMaxima
        ValorMaximDelPerlatEnY = SolidMax

        'A escala...
        LongitudDelPerlatEnY = ValorMaximDelPerlatEnY / OcupacioVertical
        LongitudDelPerlatEnX = ValorMaximDelPerlatEnX / OcupacioHoritzontal
        LongitudTotalEnX = LongitudDelPerlatEnX / AmpladaUtil
        LongitudTotalEnY = LongitudDelPerlatEnY / AlçadaUtil

        ' The window is centred on the profile. With 20 m of spans, LongitudTotalEnX = 20 / 0.9 /
        ' 0.9 ≈ 24.691, XInicial ≈ -2.346 and XFinal ≈ 22.346, which leaves the same 2.346 m on
        ' each side.
        XInicial = 0 - MargeEsquerra * LongitudTotalEnX - (LongitudTotalEnX * AmpladaUtil - ValorMaximDelPerlatEnX) / 2
        ' Vertically the plot band lies between 52 % and 92 % of the window, and the deepest
        ' section fills 0.3 of that band. SolidMax 0.8 gives LongitudTotalEnY ≈ 6.667, YInicial =
        ' -4.4 and YFinal ≈ 2.267.
        YInicial = 0 - MargeSuperior * LongitudTotalEnY - (LongitudTotalEnY * AlçadaUtil - ValorMaximDelPerlatEnY) / 2
        XFinal = XInicial + LongitudTotalEnX
        YFinal = YInicial + LongitudTotalEnY

        CrearTendo3D = True

        ' YInicial is defined as the negative of the first three terms, so they cancel and
        ' PosicioYBase equals SolidMax / 2. With SolidMax 0.8 that is 0.4, the mid-height of the
        ' deepest section.
        PosicioYBase = YInicial + LongitudTotalEnY * MargeSuperior + (LongitudTotalEnY * AlçadaUtil - SolidMax) / 2 + SolidMax / 2

        ' Picks the reference span d1inicial, whose centroid placed above the base line is
        ' highest. The strict > keeps the first span on ties. If no value exceeds 0, d1inicial
        ' stays at span 0 because PosicioYMaxima starts at its default of 0.
        For aux1 = 0 To PrimerTram - 1
            ValorCentreGravetatZSeccioAmbDistEsquerraNegativa = CentreDeGravetatZDibuixat(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio)
            PosicioYCentreGravetat = PosicioYBase + ValorCentreGravetatZSeccioAmbDistEsquerraNegativa
            If PosicioYCentreGravetat > PosicioYMaxima Then
                PosicioYMaxima = PosicioYCentreGravetat
                d1inicial = aux1
            End If
        Next

        '*************************************************
        'TRAÇAT DELS PUNTS D'INFLEXIO DELS TENDONS
        '*************************************************
        NumeroTrams = MdlPrincipal.Trams.ComptarNumeroDeTrams
        NumeroPunts = MdlPrincipal.PuntDinsTram.ComptarNumeroDePunts
        DeltaY = 0

        ' With fewer than two points there is no pair to place an inflexion point between, so
        ' nothing is drawn.
        If NumeroPunts <= 1 Then
            'No hi ha punts de discretització
        Else
            ' A single span needs no height shift and no offset for earlier spans, so x comes
            ' straight from CoordenadaX.
            If NumeroTrams = 1 Then

                ' The loop stops one short of the last point because each inflexion point lies
                ' between point Punt and point Punt + 1.
                For Punt = 0 To NumeroPunts - 2
                    ' For the last pair the distance runs to the end of the span rather than to
                    ' the next point. With L = 20, CoordenadaX = 16 and DistanciaPuntInflexio =
                    ' 0.5, x4 = 16 + 4 × 0.5 = 18.
                    If Punt = NumeroPunts - 2 Then
                        ' Denominacio minus one is used as a zero-based span index everywhere
                        ' here.
                        TramActual = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Denominacio - 1
                        AntC = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt + 1).Tram.Denominacio - 1

                        DistanciaEntreLaseccioPrimeraIPunt = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).CoordenadaX
                        LongitudDelTram = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Longitud

                        DeltaX = LongitudDelTram - DistanciaEntreLaseccioPrimeraIPunt

                        x4 = DistanciaEntreLaseccioPrimeraIPunt + DeltaX * (MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).DistanciaPuntInflexio)
                        ' The height is read from the tendon built by DibuixarTraçatDelsTendons,
                        ' at the same x4.
                        y4 = MdlPrincipal.m_Tendo.PosicioZDelTendo(x4)
                        DibuixarPuntInflexio(x4, y4, TramActual, ColorTram, ColorSmax)
                    Else
                        TramActual = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Denominacio - 1
                        AntC = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt + 1).Tram.Denominacio - 1

                        DistanciaEntreLaseccioPrimeraIPunt = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).CoordenadaX

                        AntX = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt + 1).CoordenadaX
                        ' Between two inner points the fraction applies to the gap to the next
                        ' point. Points at 8 and 12 with DistanciaPuntInflexio 0.25 give x4 = 8 +
                        ' 4 × 0.25 = 9.
                        DeltaX = AntX - DistanciaEntreLaseccioPrimeraIPunt
                        x4 = DistanciaEntreLaseccioPrimeraIPunt + DeltaX * (MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).DistanciaPuntInflexio)

                        y4 = MdlPrincipal.m_Tendo.PosicioZDelTendo(x4)
                        DibuixarPuntInflexio(x4, y4, TramActual, ColorTram, ColorSmax)

                    End If
                Next

            ElseIf NumeroTrams > 1 Then
                ' Across several spans, each point's height is corrected by DeltaY, and its x is
                ' made global by adding the lengths of the spans before its own.
                For Punt = 0 To NumeroPunts - 2
                    ' The reference centroid is taken as CentreDeGravetatZ / 100 directly, while
                    ' the point's own span goes through CentreDeGravetatZDibuixat.
                    ValorCentreGravetatZSeccioAmbDEsquerraInicial = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(d1inicial).Seccio.CentreDeGravetatZ / 100
                    TramDelPunt = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Denominacio - 1
                    ValorCentreGravetatZSeccioAmbDistEsquerraNegativa = CentreDeGravetatZDibuixat(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(TramDelPunt).Seccio)

                    ' DeltaY is the reference centroid minus this span's centroid, so 0.40 against
                    ' 0.25 gives 0.15. It is 0 for points in the reference span itself.
                    If TramDelPunt = d1inicial Then
                        DeltaY = 0
                    Else
                        DeltaY = ValorCentreGravetatZSeccioAmbDEsquerraInicial - ValorCentreGravetatZSeccioAmbDistEsquerraNegativa
                    End If

                    If Punt = NumeroPunts - 2 Then
                        TramActual = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Denominacio - 1
                        DistanciaEntreLaseccioPrimeraIPunt = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).CoordenadaX
                        LongitudDelTram = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Longitud

                        DistanciaBaseSolid = 0

                        ' Sums the lengths of the spans with an index below TramActual, which
                        ' gives where this span starts. Lengths of 10 and 15 put the third span at
                        ' 25 m, and for the first span the sum stays 0.
                        For aux = 0 To TramActual
                            If (aux = TramActual) Then
                                'Igual
                                DistanciaBaseSolid = DistanciaBaseSolid
                            Else
                                If (aux < TramActual) Then
                                    DistanciaBaseSolid = DistanciaBaseSolid + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux).Longitud
                                End If
                            End If
                        Next
                        DeltaX = LongitudDelTram - DistanciaEntreLaseccioPrimeraIPunt
                        x4 = DistanciaBaseSolid + (DistanciaEntreLaseccioPrimeraIPunt + DeltaX * (MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).DistanciaPuntInflexio))
                        ' DibuixarTraçatDelsTendons added DeltaY to each point's Z when it built
                        ' the tendon, and subtracting it here removes that shift for this span.
                        y4 = MdlPrincipal.m_Tendo.PosicioZDelTendo(x4) - DeltaY

                        DibuixarPuntInflexio(x4, y4, TramActual, ColorTram, ColorSmax)
                    Else

                        TramActual = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Denominacio - 1
                        AntC = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt + 1).Tram.Denominacio - 1

                        DistanciaEntreLaseccioPrimeraIPunt = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).CoordenadaX
                        AntX = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt + 1).CoordenadaX

                        Dim RetrocedimDolar As Boolean

                        ' When HiHaCanviDeTram returns True for the next point's span and this
                        ' one, the next point's CoordenadaX is not used. The gap is then measured
                        ' to the end of the current span, as for the last pair.
                        RetrocedimDolar = MdlPrincipal.HiHaCanviDeTram(AntC, TramActual)

                        If RetrocedimDolar = False Then
                            DeltaX = AntX - DistanciaEntreLaseccioPrimeraIPunt
                        ElseIf RetrocedimDolar = True Then
                            LongitudDelTram = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Longitud
                            DeltaX = LongitudDelTram - DistanciaEntreLaseccioPrimeraIPunt
                        End If

                        DistanciaBaseSolid = 0

                        For aux = 0 To TramActual
                            If (aux = TramActual) Then
                                'Igual
                                DistanciaBaseSolid = DistanciaBaseSolid
                            Else
                                If (aux < TramActual) Then
                                    DistanciaBaseSolid = DistanciaBaseSolid + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux).Longitud
                                End If
                            End If
                        Next

                        ' Example: spans of 10 and 15 m, a point in the second span at CoordenadaX
                        ' 4, the next point at 9 and DistanciaPuntInflexio 0.5 give x4 = 10 + 4 +
                        ' 5 × 0.5 = 16.5.
                        x4 = DistanciaBaseSolid + (DistanciaEntreLaseccioPrimeraIPunt + DeltaX * (MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).DistanciaPuntInflexio))
                        y4 = MdlPrincipal.m_Tendo.PosicioZDelTendo(x4) - DeltaY
                        DibuixarPuntInflexio(x4, y4, TramActual, ColorTram, ColorSmax)
                    End If
                Next
            End If
        End If

    End Sub


    ''' <summary>
    ''' Builds the tendon from the current settings and points and publishes it as
    ''' MdlPrincipal.m_Tendo. It then draws the discretised profile as a red polyline on FrmTendons
    ''' and calls DibuixarTotsElsPunts and DibuixarTotsElsPuntsDeInflexió to draw over it.
    ''' </summary>
    Public Sub DibuixarTraçatDelsTendons()
        Dim DistanciaTotal As Double
        Dim d1inicial As Integer
        Dim Antx4 As Double
        Dim Anty4 As Double

        Dim Height As Double
        Dim PosicioYBase As Double
        Dim PosicioYMaxima As Double
        Dim PosicioYCentreGravetat As Double
        Dim Solid2Tram As Double
        Dim SolidMax As Double
        Dim Solid As Double
        Dim LongitudTotalEnY As Double
        Dim Width As Double
        Dim DistanciaMaxima As Double
        Dim ValorMaximDelPerlatEnX As Double
        Dim ValorMaximDelPerlatEnY As Double
        Dim LongitudTotalEnX As Double
        Dim MargeInferior As Double
        Dim ValorCentreGravetatZSeccioAmbDistEsquerraNegativa As Double
        Dim ValorCentreGravetatZSeccioAmbDEsquerraInicial As Double
        Dim DistanciaEntreLaseccioPrimeraIPunt As Double
        Dim y4 As Double
        Dim DeltaY As Double
        Dim DistanciaPuntInflexio As Double
        Dim MargeDret As Double

        ' This Graphics draws directly on FrmTendons and is disposed once the polyline is drawn.
        Dim GraphicsTendons As Drawing.Graphics = FrmTendons.CreateGraphics

        Dim aux1 As Integer
        Dim Index As Integer
        Dim NumeroTrams As Integer
        Dim UltimPunt As Integer
        Dim Pluma As Drawing.Pen

        Dim MargeEsquerra As Double
        Dim OcupacioHoritzontal As Double
        Dim AmpladaUtil As Double
        Dim MargeSuperior As Double
        Dim OcupacioVertical As Double
        Dim AlçadaUtil As Double

        ' After CalcularMatriuZ, each row is read with x in column 0 and z in column 1.
        Dim m_Tendos(1, 1) As Double
        Dim NumeroDePuntsTendo As Integer

        Dim LongitudDelPerlatEnY As Double
        Dim LongitudDelPerlatEnX As Double
        Dim Pendent As Double

        Dim Punt As Integer
        Dim vect() As Drawing.PointF
        Dim m_Tendo As CTendo = New CTendo

        Dim TramDelPunt As Integer
        Dim CoordenadaX As Double
        Dim CoordenadaZ As Double
        Dim NovaX As Double
        Dim NovaY As Double

        Dim XInicial As Double
        Dim XFinal As Double
        Dim YInicial As Double
        Dim YFinal As Double

        PosicioYMaxima = 0
        NumeroTrams = MdlPrincipal.Trams.ComptarNumeroDeTrams
        Solid = 0

        ' This is the same scan of spans as in DibuixarTotsElsPuntsDeInflexió.
        For aux1 = 0 To NumeroTrams - 1
            DistanciaTotal = DistanciaTotal + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Longitud
            Dim m_Seccio As CSeccio = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio
            If m_Seccio.K1 = TipusSeccio.Circular Then
                Solid2Tram = CDbl(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio.K2 / 100)
            ElseIf m_Seccio.K1 = TipusSeccio.Generica Then
                Solid2Tram = 0.3
            Else
                Solid2Tram = CDbl(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio.K3 / 100)
            End If
            m_Seccio = Nothing

            If Solid2Tram > Solid Then
                Solid = Solid2Tram
            End If

        Next

        DistanciaMaxima = DistanciaTotal
        SolidMax = Solid

        Dim AreaGraphics As Size = FrmPrincipal.Size
        Width = AreaGraphics.Width
        AreaGraphics = FrmPrincipal.Size
        Height = AreaGraphics.Height

        'PLOT ZONA
        MargeSuperior = 0.52
        MargeEsquerra = 0.05
        AmpladaUtil = 0.9
        AlçadaUtil = 0.4
        OcupacioVertical = 0.3
        OcupacioHoritzontal = 0.9

        ' A 2-pixel red pen for the profile, disposed right after DrawLines.
        Pluma = New Drawing.Pen(Color.Red)
        Pluma.Width = 2

        MargeInferior = 1 - MargeSuperior - AlçadaUtil
        MargeDret = 1 - MargeEsquerra - AmpladaUtil

        ValorMaximDelPerlatEnX = DistanciaMaxima
        ValorMaximDelPerlatEnY = SolidMax

        'A escala...
        LongitudDelPerlatEnY = ValorMaximDelPerlatEnY / OcupacioVertical
        LongitudDelPerlatEnX = ValorMaximDelPerlatEnX / OcupacioHoritzontal
        LongitudTotalEnX = LongitudDelPerlatEnX / AmpladaUtil
        LongitudTotalEnY = LongitudDelPerlatEnY / AlçadaUtil

        XInicial = 0 - MargeEsquerra * LongitudTotalEnX - (LongitudTotalEnX * AmpladaUtil - ValorMaximDelPerlatEnX) / 2
        YInicial = 0 - MargeSuperior * LongitudTotalEnY - (LongitudTotalEnY * AlçadaUtil - ValorMaximDelPerlatEnY) / 2
        XFinal = XInicial + LongitudTotalEnX
        YFinal = YInicial + LongitudTotalEnY

        ' Each tendon parameter is assigned from the module-level settings in MdlPrincipal, so the
        ' drawing reflects whatever those hold at the time of the call.
        m_Tendo.NombreDePuntsEnQueEsDiscretitzaElTendo = MdlPrincipal.m_NombreDePuntsEnQueEsDiscretitzaElTendoPerDibuixar
        m_Tendo.CoeficientDeFriccioEnCorba = MdlPrincipal.m_CoeficientDeFriccioEnCorba
        m_Tendo.CoeficientDeFriccioParasitEnRecta = MdlPrincipal.m_CoeficientDeFriccioParasitEnRecta
        m_Tendo.ForçaPosttesatInicial = MdlPrincipal.m_ForçaPosttesatInicialCostatEsquerra
        m_Tendo.NumeroDePartsADividirPerFerSimpson = MdlPrincipal.m_NumeroDePartsADividirPerFerSimpson
        m_Tendo.PenetracioDeCuñaSegonsFabricant = MdlPrincipal.m_PenetracioDeCuñaSegonsFabricant
        m_Tendo.SeccioArmaduraActiva = MdlPrincipal.m_SeccioArmaduraActiva
        m_Tendo.ModulElasticitatDeLaArmaduraActiva = MdlPrincipal.m_ModulElasticitatDeLaArmaduraActiva
        m_Tendo.PrecisioIntegral = MdlPrincipal.m_PrecisioIntegral
        m_Tendo.TesatCostatDret = MdlPrincipal.m_TesatCostatDret
        m_Tendo.TesatCostatEsquerra = MdlPrincipal.m_TesatCostatEsquerra
        m_Tendo.SiTesatDosCostatsTraçatSimetric = MdlPrincipal.m_TesatDosCostatsTraçatSimetric
        m_Tendo.SiTesatDosCostatsTesatSimultani = MdlPrincipal.m_TesatDosCostatsTesatSimultani

        ' One-sided tensioning is set when exactly one side is tensioned. Both sides or neither
        ' side give False.
        If Not m_Tendo.TesatCostatDret And m_Tendo.TesatCostatEsquerra Then
            m_Tendo.TesatDesDeUnSolCostat = True
        ElseIf m_Tendo.TesatCostatDret And Not m_Tendo.TesatCostatEsquerra Then
            m_Tendo.TesatDesDeUnSolCostat = True
        Else
            m_Tendo.TesatDesDeUnSolCostat = False
        End If

        PosicioYBase = YInicial + LongitudTotalEnY * MargeSuperior + (LongitudTotalEnY * AlçadaUtil - SolidMax) / 2 + SolidMax / 2

        ' Same choice of reference span as in DibuixarTotsElsPuntsDeInflexió, where
        ' generic sections also take a fixed 0.15.
        For aux1 = 0 To NumeroTrams - 1
            ValorCentreGravetatZSeccioAmbDistEsquerraNegativa = CentreDeGravetatZDibuixat(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux1).Seccio)
            PosicioYCentreGravetat = PosicioYBase + ValorCentreGravetatZSeccioAmbDistEsquerraNegativa
            If PosicioYCentreGravetat > PosicioYMaxima Then
                PosicioYMaxima = PosicioYCentreGravetat
                d1inicial = aux1
            End If
        Next

        NumeroDePuntsTendo = MdlPrincipal.PuntDinsTram.ComptarNumeroDePunts
        ValorCentreGravetatZSeccioAmbDEsquerraInicial = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(d1inicial).Seccio.CentreDeGravetatZ / 100

        ' Every PuntDinsTram point becomes a tendon point, shifted by its span's DeltaY so that
        ' heights in all spans refer to the reference span's centroid.
        For Punt = 0 To NumeroDePuntsTendo - 1
            TramDelPunt = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Tram.Denominacio - 1
            ValorCentreGravetatZSeccioAmbDistEsquerraNegativa = CentreDeGravetatZDibuixat(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(TramDelPunt).Seccio)

            If TramDelPunt = d1inicial Then
                DeltaY = 0
            Else
                DeltaY = ValorCentreGravetatZSeccioAmbDEsquerraInicial - ValorCentreGravetatZSeccioAmbDistEsquerraNegativa
            End If

            ' The x position is read from column 5 of FrmTendons.DataGridView2 at row Punt, so
            ' that grid needs a row for every point in PuntDinsTram.
            DistanciaEntreLaseccioPrimeraIPunt = CDbl(FrmTendons.DataGridView2(5, Punt).Value)
            y4 = DeltaY + MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).CoordenadaZ
            Pendent = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).Pendent
            DistanciaPuntInflexio = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(Punt).DistanciaPuntInflexio

            ' The point is added with x from the grid, 0 as the second coordinate and the shifted
            ' Z as the third, along with its slope and inflexion fraction.
            m_Tendo.EntrarDinsDeLaColeccioDePunts.AfegirPunt(DistanciaEntreLaseccioPrimeraIPunt, 0, y4, Pendent, DistanciaPuntInflexio)
        Next

        ' The tendon is published before its matrix is computed. DibuixarTotsElsPuntsDeInflexió,
        ' called at the end, reads heights from it.
        MdlPrincipal.m_Tendo = m_Tendo

        'CALCULAR LA MATRIU DE DISCRETITZACIÓ Z
        m_Tendo.CalcularMatriuZ(m_Tendos)

        ' The upper bound of the first dimension is the last row, so vect gets one PointF per row.
        UltimPunt = UBound(m_Tendos, 1)
        ReDim vect(UltimPunt)

        For Index = 0 To UltimPunt
            CoordenadaX = m_Tendos(Index, 0)
            CoordenadaZ = m_Tendos(Index, 1)

            ' The window terms cancel to zero, so the transform receives the tendon x in metres
            ' unchanged.
            NovaX = MdlPrincipal.TransformarXenXprima(XInicial + LongitudTotalEnX * MargeEsquerra + (LongitudTotalEnX * AmpladaUtil - DistanciaMaxima) / 2 + CoordenadaX, XFinal, XInicial, Width)
            ' The same cancellation leaves PosicioYMaxima - CoordenadaZ, so a larger z gives a
            ' smaller world y. With PosicioYMaxima 0.8 and z 0.2, the transform gets 0.6.
            NovaY = MdlPrincipal.TransformarYenYprima(YInicial + LongitudTotalEnY * MargeSuperior + (LongitudTotalEnY * AlçadaUtil - SolidMax) / 2 + PosicioYMaxima - CoordenadaZ, YFinal, YInicial, Height)

            If Antx4 = 0 And Anty4 = 0 Then
                Antx4 = NovaX
                Anty4 = NovaY
            End If

            vect(Index).X = CSng(NovaX)
            vect(Index).Y = CSng(NovaY)

            Antx4 = NovaX
            Anty4 = NovaY
        Next

        ' DrawLines joins the rows in array order.
        GraphicsTendons.DrawLines(Pluma, vect)
        Pluma.Dispose()
        GraphicsTendons.Dispose()

        ' The points and inflexion points are drawn after the profile so that they sit on top of
        ' it. DibuixarTotsElsPuntsDeInflexió also depends on the m_Tendo set above.
        DibuixarTotsElsPunts()
        DibuixarTotsElsPuntsDeInflexió()

    End Sub

    ''' <summary>
    ''' Draws every discretisation point of every span on the base line of the elevation, each
    ''' labelled with its position as a fraction of its span length. The point PuntSeleccionat of
    ''' span TramSeleccionat is highlighted in red. It draws through the module-level Grafic1 on
    ''' FrmTendons and leaves it open afterwards.
    ''' </summary>
    Public Sub DibuixarPuntsOrientatiusPerAfegirPunt(ByVal PuntSeleccionat As Integer, ByVal TramSeleccionat As Integer, ByVal LongitudTramAnterior As Double)
        Dim DistanciaTotal As Double
        Dim LongitudTramAnteriorSeleccionat As Double
        Dim PuntSeleccionatGuardat As Integer
        Dim TramSeleccionatGuardat As Integer

        Dim CoordenadaXPunt As Double
        Dim Height As Double
        Dim Solid2Tram As Double
        Dim SolidMax As Double
        Dim Solid As Double
        Dim LongitudTotalEnY As Double
        Dim Width As Double
        Dim DistanciaMaxima As Double
        Dim ValorMaximDelPerlatEnX As Double
        Dim ValorMaximDelPerlatEnY As Double
        Dim LongitudDelTram As Double
        Dim LongitudTotalEnX As Double
        Dim MargeInferior As Double
        Dim PosicioXPunt As Double

        Dim ColorPunt As Color
        Dim MargeDret As Double
        Dim Tipus As System.Drawing.Font

        Dim IndexTram As Integer
        Dim NumeroTrams As Integer

        Dim ColorDeVora As Pen

        Dim MargeEsquerra As Double
        Dim OcupacioHoritzontal As Double
        Dim AmpladaUtil As Double
        Dim MargeSuperior As Double
        Dim OcupacioVertical As Double
        Dim AlçadaUtil As Double
        Dim DesplaçamentEtiqueta As Double
        Dim DesplaçamentPunt As Double

        Dim NumeroDePuntsTram As Integer
        Dim NumeroDeTrams As Integer

        Dim LongitudDelPerlatEnY As Double
        Dim LongitudDelPerlatEnX As Double

        Dim aux1 As Integer
        Dim ColorDeFons As Brush = Drawing.Brushes.AliceBlue
        Dim Punt As Integer
        Dim DibuixatAmbPuntSeleccionat As Boolean
        Dim Substratum As New SolidBrush(Color.AliceBlue)

        Dim MidaPunt As Double
        Dim Ratio As Double
        Dim Tram As Integer
        Dim aux As Integer
        Dim TextRatio As String

        Dim XInicial As Double
        Dim XFinal As Double
        Dim PosicioX As Double
        Dim PosicioXText As Double
        Dim YInicial As Double
        Dim YFinal As Double
        Dim PosicioY As Double
        Dim PosicioYText As Double

        Tipus = New System.Drawing.Font(New FontFamily("arial"), 8)
        DibuixatAmbPuntSeleccionat = False
        aux1 = 0

        ' Grafic1 is shared across this module, and its previous instance is disposed before a new
        ' one is taken from FrmTendons.
        If Grafic1 IsNot Nothing Then Grafic1.Dispose()
        Grafic1 = FrmTendons.CreateGraphics

        NumeroTrams = MdlPrincipal.Trams.ComptarNumeroDeTrams
        Solid = 0

        ' This is the same span scan as the other drawing methods use.
        For IndexTram = 0 To NumeroTrams - 1
            DistanciaTotal = DistanciaTotal + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(IndexTram).Longitud
            Dim m_Seccio As CSeccio = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(IndexTram).Seccio
            If m_Seccio.K1 = TipusSeccio.Circular Then
                Solid2Tram = CDbl(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(IndexTram).Seccio.K2 / 100)
            ElseIf m_Seccio.K1 = TipusSeccio.Generica Then
                Solid2Tram = 0.3
            Else
                Solid2Tram = CDbl(MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(IndexTram).Seccio.K3 / 100)
            End If
            m_Seccio = Nothing
            If Solid2Tram > Solid Then
                Solid = Solid2Tram
            End If
        Next

        DistanciaMaxima = DistanciaTotal
        SolidMax = Solid

        Dim AreaGraphics As Size = FrmPrincipal.Size
        Width = AreaGraphics.Width
        AreaGraphics = FrmPrincipal.Size
        Height = AreaGraphics.Height

        'PLOT ZONA
        MargeSuperior = 0.52
        MargeEsquerra = 0.05
        AmpladaUtil = 0.9
        AlçadaUtil = 0.4
        OcupacioVertical = 0.3
        OcupacioHoritzontal = 0.9

        MargeInferior = 1 - MargeSuperior - AlçadaUtil
        MargeDret = 1 - MargeEsquerra - AmpladaUtil

        ValorMaximDelPerlatEnX = DistanciaMaxima
        ValorMaximDelPerlatEnY = SolidMax

        'A escala...
        LongitudDelPerlatEnY = ValorMaximDelPerlatEnY / OcupacioVertical
        LongitudDelPerlatEnX = ValorMaximDelPerlatEnX / OcupacioHoritzontal
        LongitudTotalEnX = LongitudDelPerlatEnX / AmpladaUtil
        LongitudTotalEnY = LongitudDelPerlatEnY / AlçadaUtil

        XInicial = 0 - MargeEsquerra * LongitudTotalEnX - (LongitudTotalEnX * AmpladaUtil - ValorMaximDelPerlatEnX) / 2
        YInicial = 0 - MargeSuperior * LongitudTotalEnY - (LongitudTotalEnY * AlçadaUtil - ValorMaximDelPerlatEnY) / 2
        XFinal = XInicial + LongitudTotalEnX
        YFinal = YInicial + LongitudTotalEnY

        NumeroDeTrams = MdlPrincipal.Trams.ComptarNumeroDeTrams

        ' Points come from each span's own discretisation collection, with CoordenadaX measured
        ' within the span.
        For Tram = 0 To NumeroDeTrams - 1
            NumeroDePuntsTram = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).EntrarDinsLaColeccioDePuntsDiscretitzacio.ComptarNumeroDePunts

            For Punt = 0 To NumeroDePuntsTram - 1
                ' The selected point gets a red outline, fill and label. The other points get a
                ' faint grey outline and fill and a white label, and all points are 4 pixels
                ' across.
                If Punt = PuntSeleccionat And Tram = TramSeleccionat Then
                    ColorDeVora = New Pen(Color.Red)
                    ColorDeVora.Width = 1
                    ColorDeFons = Drawing.Brushes.Red
                    ColorPunt = Color.Red
                    Substratum.Color = ColorPunt
                    MidaPunt = 4
                    DibuixatAmbPuntSeleccionat = True
                Else
                    ColorDeVora = New Pen(Color.FromArgb(190, 200, 200, 200))
                    ColorDeVora.Width = 1
                    ColorDeFons = Drawing.Brushes.White
                    ColorPunt = Color.FromArgb(50, 150, 150, 150)
                    Substratum.Color = ColorPunt
                    MidaPunt = 4
                End If

                DesplaçamentPunt = 0.07
                DesplaçamentEtiqueta = 0.12

                ' Recomputed for each point as the total length of the spans before Tram,
                ' replacing the value passed in. Spans of 10 and 15 m give 25 for the third span.
                LongitudTramAnterior = 0
                For aux = 0 To Tram
                    If aux = Tram Then
                        LongitudTramAnterior = LongitudTramAnterior
                    Else
                        If aux < Tram Then
                            LongitudTramAnterior = LongitudTramAnterior + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(aux).Longitud
                        End If
                    End If
                Next

                ' The selected point's span offset and indices are kept so that its label can be
                ' redrawn after the next point.
                If Punt = PuntSeleccionat And Tram = TramSeleccionat Then
                    LongitudTramAnteriorSeleccionat = LongitudTramAnterior
                    TramSeleccionatGuardat = Tram
                    PuntSeleccionatGuardat = Punt
                End If

                PosicioXPunt = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).EntrarDinsLaColeccioDePuntsDiscretitzacio.EntrarDinsDelComponentDeLaColeccio(Punt).CoordenadaX

                ' The world terms cancel, so the transform receives LongitudTramAnterior +
                ' CoordenadaX. Subtracting half of MidaPunt centres the 4-pixel circle on the
                ' point.
                PosicioX = MdlPrincipal.TransformarXenXprima(XInicial + LongitudTotalEnX * MargeEsquerra + (LongitudTotalEnX * AmpladaUtil - DistanciaMaxima) / 2 + PosicioXPunt + LongitudTramAnterior, XFinal, XInicial, Width) - MidaPunt / 2
                ' All points share one height, SolidMax / 2, which is the base line the other
                ' methods use as PosicioYBase.
                PosicioY = MdlPrincipal.TransformarYenYprima(YInicial + LongitudTotalEnY * MargeSuperior + (LongitudTotalEnY * AlçadaUtil - SolidMax) / 2 + SolidMax / 2, YFinal, YInicial, Height) - MidaPunt / 2

                Grafic1.DrawEllipse(ColorDeVora, CInt(PosicioX), CInt(PosicioY), CInt(MidaPunt), CInt(MidaPunt))
                Grafic1.FillEllipse(Substratum, CInt(PosicioX), CInt(PosicioY), CInt(MidaPunt), CInt(MidaPunt))
                ColorDeVora.Dispose()

                CoordenadaXPunt = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).EntrarDinsLaColeccioDePuntsDiscretitzacio.EntrarDinsDelComponentDeLaColeccio(Punt).CoordenadaX
                LongitudDelTram = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Longitud
                ' The ratio is the position over the span length, so 3 m in a 12 m span gives
                ' "0.250". A zero span length gives an infinite or NaN Double rather than an
                ' exception.
                Ratio = CoordenadaXPunt / LongitudDelTram
                TextRatio = Format(Ratio, "0.000")

                PosicioXText = MdlPrincipal.TransformarXenXprima(XInicial + LongitudTotalEnX * MargeEsquerra + (LongitudTotalEnX * AmpladaUtil - DistanciaMaxima) / 2 + PosicioXPunt + LongitudTramAnterior, XFinal, XInicial, Width)
                ' Labels are offset from the base line by 0.12 of LongitudTotalEnY in world units,
                ' 0.8 when that is 6.667, and then by 10 more pixels.
                PosicioYText = MdlPrincipal.TransformarYenYprima(YInicial + LongitudTotalEnY * MargeSuperior + (LongitudTotalEnY * AlçadaUtil - SolidMax) / 2 + SolidMax / 2 - DesplaçamentEtiqueta * LongitudTotalEnY, YFinal, YInicial, Height) + 10

                Grafic1.DrawString(TextRatio, Tipus, ColorDeFons, CSng(PosicioXText), CSng(PosicioYText))

                ' aux1 counts iterations after the selected point. It becomes 1 on the selected
                ' point itself, and on the next point the selected label is drawn again in red
                ' after that point's label, so it stays on top where they overlap. If the selected
                ' point is the last one drawn, this second pass does not happen.
                If DibuixatAmbPuntSeleccionat Then
                    If aux1 = 1 Then
                        aux1 = 0
                        DibuixatAmbPuntSeleccionat = False

                        ColorDeVora = New Pen(Color.Red)
                        ColorDeVora.Width = 1
                        ColorDeFons = Drawing.Brushes.Red
                        ColorPunt = Color.Red
                        Substratum.Color = ColorPunt

                        PosicioXPunt = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(TramSeleccionatGuardat).EntrarDinsLaColeccioDePuntsDiscretitzacio.EntrarDinsDelComponentDeLaColeccio(PuntSeleccionatGuardat).CoordenadaX
                        CoordenadaXPunt = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(TramSeleccionatGuardat).EntrarDinsLaColeccioDePuntsDiscretitzacio.EntrarDinsDelComponentDeLaColeccio(PuntSeleccionatGuardat).CoordenadaX
                        LongitudDelTram = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(TramSeleccionatGuardat).Longitud
                        Ratio = CoordenadaXPunt / LongitudDelTram
                        TextRatio = Format(Ratio, "0.000")

                        PosicioXText = MdlPrincipal.TransformarXenXprima(XInicial + LongitudTotalEnX * MargeEsquerra + (LongitudTotalEnX * AmpladaUtil - DistanciaMaxima) / 2 + PosicioXPunt + LongitudTramAnteriorSeleccionat, XFinal, XInicial, Width)
                        PosicioYText = MdlPrincipal.TransformarYenYprima(YInicial + LongitudTotalEnY * MargeSuperior + (LongitudTotalEnY * AlçadaUtil - SolidMax) / 2 + SolidMax / 2 - DesplaçamentEtiqueta * LongitudTotalEnY, YFinal, YInicial, Height) + 10

                        Grafic1.DrawString(TextRatio, Tipus, ColorDeFons, CSng(PosicioXText), CSng(PosicioYText))
                        ColorDeVora.Dispose()
                    Else
                        aux1 = aux1 + 1
                    End If
                End If
            Next
        Next

        Tipus.Dispose()
        Substratum.Dispose()
    End Sub


    ''' <summary>
    ''' Clears the active form to white. It uses FrmPrincipal when m_FormulariPrincipalActivat is
    ''' set, otherwise FrmTendons when m_FormulariTendonsActivat is set, and rebinds the shared
    ''' Grafic1 to that form.
    ''' </summary>
    Public Sub NetejarPantalla()
        Dim COlorFons, Cont1, ColorMarcDeLaGraella As Color

        Dim PiasPintor, PiasPintor2 As New Drawing.Pen(Color.AliceBlue)
        Dim Color3 As Drawing.Brush = Drawing.Brushes.AliceBlue()

        Dim Substratum1 As New Drawing.SolidBrush(Color.AliceBlue)
        Dim Substratum2 As New Drawing.SolidBrush(Color.AliceBlue)
        Dim Substratum3 As New Drawing.SolidBrush(Color.AliceBlue)

        If m_FormulariPrincipalActivat = True Then
            COlorFons = Color.FromArgb(40, 100, 100, 100)
            Substratum1.Color = COlorFons

            Cont1 = Color.FromArgb(70, 100, 100, 100)
            Substratum2.Color = Cont1

            ColorMarcDeLaGraella = Color.FromArgb(100, 100, 100, 100)
            Substratum3.Color = ColorMarcDeLaGraella

        ElseIf m_FormulariTendonsActivat = True Then
            COlorFons = Color.FromArgb(15, 100, 100, 100)
            Substratum1.Color = COlorFons

            Cont1 = Color.FromArgb(45, 100, 100, 100)
            Substratum2.Color = Cont1

            ColorMarcDeLaGraella = Color.FromArgb(75, 100, 100, 100)
            Substratum3.Color = ColorMarcDeLaGraella
        End If
        ' The main-form flag is checked first, so it wins when both flags are set. When neither is
        ' set, the existing Grafic1 is cleared as it stands.
        If m_FormulariPrincipalActivat = True Then
            If Grafic1 IsNot Nothing Then Grafic1.Dispose()
            Grafic1 = FrmPrincipal.CreateGraphics
        ElseIf m_FormulariTendonsActivat = True Then
            If Grafic1 IsNot Nothing Then Grafic1.Dispose()
            Grafic1 = FrmTendons.CreateGraphics
        End If

        Grafic1.Clear(Color.White)
        PiasPintor.Dispose()
        PiasPintor2.Dispose()
        Substratum1.Dispose()
        Substratum2.Dispose()
        Substratum3.Dispose()
    End Sub

    ''' <summary>
    ''' Centre of gravity in m that the tendon drawing gives a span's section: a generic section
    ''' takes a fixed 0.15, the others CentreDeGravetatZ / 100.
    ''' </summary>
    Private Function CentreDeGravetatZDibuixat(ByVal Seccio As CSeccio) As Double
        If Seccio.K1 = TipusSeccio.Generica Then Return 0.15
        Return Seccio.CentreDeGravetatZ / 100
    End Function

End Module
