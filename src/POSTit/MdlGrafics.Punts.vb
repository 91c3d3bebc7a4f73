' Draws numbered circular markers for tendon points over a beam made of consecutive spans,
' painting on FrmTendons. Each marker routine first rebuilds the same world window from the total
' span length and the tallest section height, then passes the point's real coordinates, that
' window and the pixel size of FrmPrincipal to TransformarXenXprima and TransformarYenYprima. The
' two batch routines walk every point in PuntDinsTram and turn its span-local X into a beam-wide X
' by adding the lengths of the spans before it. They then pick the last-point, ordinary or
' span-change marker routine for it. Every marker call disposes the module's shared Grafic1 and
' replaces it with a new Graphics from FrmTendons.CreateGraphics, so marks are not kept when that
' form repaints.
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D


Partial Module MdlGrafics
    'BLOC DE DECLARACIONES
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '***********************************************MÒDUL GRÀFICS*********************************************************** 
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ''' <summary>
    ''' Draws one numbered, filled marker for a tendon point. CoorX is a real coordinate from the
    ''' left end of the whole beam. CoordZ is a real coordinate that gets combined with the centroid
    ''' of span Tram. Tram is a zero-based index into Trams. ColorLlapis sets the outline,
    ''' ColorShadow the fill and ColorCotes the label.
    ''' </summary>
    Public Sub DibuixarPunt(ByVal CoorX As Double, ByVal CoordZ As Double, ByVal Tram As Integer, ByVal ColorLlapis As Color, ByVal ColorShadow As Color, ByVal ColorCotes As Brush, ByVal NumeroPunt As Integer)
        'subrutina per dibuixar el punt que fa referència al PARAMETRE "Tram" controlant els canvis d'alçada entre trams.
        'Cal entrar-hi les coordenades reals del punt, que més endavant es transformaran en coordenades de pixels a la subrutina DibuixarPunt
        'Amb els pixels de finestra (obtinguts DIRECTAMENT de l'usuari mitjançant la interfici gràfica (clientRectangle.height...)
        '*********************************************************************************************************************

        'DECLARACIONS*********************************************
        Dim AMPLA_REAL As Double
        ' The world size of the drawing: AMPLA_REAL becomes the summed length of all spans and
        ' ALÇADA_REAL the tallest section height. Both feed the scale factors below.
        Dim AMPLADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_REAL As Double
        Dim ALÇADA_TRAM As Double
        Dim CENTRE_GRAVETAT_Z As Double
        Dim FACTORX_PIXELS_METRES As Double
        Dim FACTORY_PIXELS_METRES As Double
        Dim X_ZERO_PRIMA As Double
        Dim Y_ZERO_PRIMA As Double
        Dim X_FINAL_PRIMA As Double
        Dim Y_FINAL_PRIMA As Double
        Dim x As Double, y As Double, Dz_metres As Double
        ' Starts as AliceBlue but is recoloured to ColorShadow before any use. It is the fill
        ' brush and is disposed at the end of the sub.
        Dim color2 As New SolidBrush(Color.AliceBlue)
        Dim CharlaEnMarge As String
        ' Scratch values that are reused several times. First they hold the running maximum
        ' section height (aux3) and the current section height (aux4), then scale intermediates,
        ' and finally the label position. Being a Double, aux3 starts at 0, so the computed height
        ' is never below 0.
        Dim aux3, aux4 As Double
        Dim PuntFinestraX, PuntFinestraY As Double
        Dim Points2 As Integer
        Dim Punts As Integer
        Dim Pencil As Pen
        Dim sngEscalaA As Double
        Dim sngEscalaB As Double
        Dim sngEscalaC As Double
        Dim sngEscalaComposta As Double
        Dim sngEscalaEx As Double
        Dim sngEscalaEy As Double
        '****************************************************
        color2.Color = ColorShadow
        ' The previous Graphics held in the shared Grafic1 is released before a new one is taken
        ' from FrmTendons. Only the latest one stays alive after the sub returns.
        If Grafic1 IsNot Nothing Then Grafic1.Dispose()
        Grafic1 = FrmTendons.CreateGraphics
        Punts = MdlPrincipal.Trams.ComptarNumeroDeTrams()


        'CALCUL DE l'ALÇADA DE LA PEÇA----------------------
        Dz_metres = 0
        ' Sums every span's Longitud and keeps the tallest section height. For example, spans of 8
        ' and 10 with heights 0.5 and 0.7 give AMPLA_REAL 18 and ALÇADA_REAL 0.7. With no spans,
        ' both stay 0.
        For Points2 = 0 To Punts - 1
            x = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Longitud
            Dz_metres += x
            'Busco quina és l'alçada de la secció
            With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio
                ' The height depends on section type K1. Type 5 uses K2/100, type 6 is fixed at
                ' 0.3, and any other type uses K3/100. For example, K3 = 60 gives 0.6.
                If .K1 = 5 Then
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K2 / 100
                ElseIf .K1 = 6 Then
                    aux4 = 0.3
                Else
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K3 / 100
                End If
            End With
            If aux4 > aux3 Then
                aux3 = aux4
            End If
        Next Points2
        AMPLA_REAL = Dz_metres
        ALÇADA_REAL = aux3
        ' The pixel extents given to the transforms come from FrmPrincipal's outer Size, borders
        ' included, even though drawing goes to FrmTendons.
        AMPLADA_GRAFICA_INICIAL = FrmPrincipal.Size.Width
        ALÇADA_GRAFICA_INICIAL = FrmPrincipal.Size.Height

        'DECLARACIONS--------------------------------------------------------------------------------------------------------------------
        sngEscalaA = 0.52
        ' Layout fractions of the window. B (0.05) and C (0.9) shape the horizontal margin and
        ' usable width. A (0.52) and Ey (0.4) shape the vertical placement. Ex (0.3) and Composta
        ' (0.9) enlarge the world extents before the factors are taken.
        sngEscalaB = 0.05
        sngEscalaC = 0.9
        sngEscalaEy = 0.4
        sngEscalaEx = 0.3
        sngEscalaComposta = 0.9
        Pencil = New Pen(ColorLlapis)
        Pencil.Width = 1
        aux3 = 1 - sngEscalaA - sngEscalaEy
        aux4 = 1 - sngEscalaB - sngEscalaC

        'Incialitzem valor de Pixels per la grafica amb valors d'amplada i alçada de la peça
        PuntFinestraX = AMPLA_REAL
        PuntFinestraY = ALÇADA_REAL

        'CALCULS ESCALES-----------
        'Constants que ens donaràn les dimensions a pintar----------------------
        aux3 = PuntFinestraY / sngEscalaEx
        aux4 = PuntFinestraX / sngEscalaComposta

        ' The overall results are FX = L/0.81 and FY = H/0.12. For L = 10 and H = 0.6, this gives
        ' FX ≈ 12.346 and FY = 5. These are the full world width and height mapped onto the
        ' window.
        FACTORX_PIXELS_METRES = aux4 / sngEscalaC
        FACTORY_PIXELS_METRES = aux3 / sngEscalaEy

        'ORÍGEN ORIGINAL ABANS DE CANVIAR D'ESCALA (Coordenades amb ànim de fer referència)----
        X_ZERO_PRIMA = -sngEscalaB * FACTORX_PIXELS_METRES - (FACTORX_PIXELS_METRES * sngEscalaC - PuntFinestraX) / 2
        ' World Y at the window's origin edge. For H = 0.6: -0.52·5 - (2 - 0.6)/2 = -2.6 - 0.7 =
        ' -3.3.
        Y_ZERO_PRIMA = -sngEscalaA * FACTORY_PIXELS_METRES - (FACTORY_PIXELS_METRES * sngEscalaEy - PuntFinestraY) / 2

        'ORIGEN AFECTAT PER EL CANVI D'ESCALA ( Coordenades reals de la peça que fan referència a la coordenada 0,0 de la grafica) - NO ES POT TOCAR
        'FUNCIÓ TRANSFORMAR-GRAFICA----------------------
        X_FINAL_PRIMA = X_ZERO_PRIMA + FACTORX_PIXELS_METRES
        Y_FINAL_PRIMA = Y_ZERO_PRIMA + FACTORY_PIXELS_METRES

        'ESCALAT ORIGINAL------------
        'TransformarGrafica-----------------
        With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio
            If .K1 = 5 Then
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            ElseIf .K1 = 6 Then
                ' Type 6 sections use a fixed height of 0.3 with the centroid at mid-height, 0.15.
                ' They do not call CentreDeGravetatZ.
                ALÇADA_TRAM = 0.3
                aux4 = 0.15
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            Else
                'Per a totes les seccions
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K3 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            End If
        End With

        'TRANSFORMAR XPIXELS------------------------
        x = MdlPrincipal.TransformarXenXprima(X_ZERO_PRIMA + FACTORX_PIXELS_METRES * sngEscalaB + (FACTORX_PIXELS_METRES * sngEscalaC - AMPLA_REAL) / 2 + CoorX, X_FINAL_PRIMA, X_ZERO_PRIMA, AMPLADA_GRAFICA_INICIAL)
        ' DrawEllipse takes the top-left corner of its bounding box. Shifting by half of the
        ' 7-pixel size centres the marker on the mapped point.
        x = x - 3.5
        ' The margin terms cancel Y_ZERO_PRIMA, leaving ALÇADA_REAL/2 + CENTRE_GRAVETAT_Z -
        ' CoordZ. For example, H 0.6, centroid 0.25 and CoordZ 0.1 give 0.3 + 0.25 - 0.1 = 0.45,
        ' so a larger CoordZ lowers this value.
        y = MdlPrincipal.TransformarYenYprima(Y_ZERO_PRIMA + FACTORY_PIXELS_METRES * sngEscalaA + (FACTORY_PIXELS_METRES * sngEscalaEy - ALÇADA_REAL) / 2 + ALÇADA_REAL / 2 + CENTRE_GRAVETAT_Z - CoordZ, Y_FINAL_PRIMA, Y_ZERO_PRIMA, ALÇADA_GRAFICA_INICIAL)
        y = y - 3.5
        ' The outline is drawn first and the fill second over the same 7×7 box. The fill therefore
        ' covers the inner part of the 1-pixel stroke.
        Grafic1.DrawEllipse(Pencil, CSng(x), CSng(y), 7, 7)
        Grafic1.FillEllipse(color2, CSng(x), CSng(y), 7, 7)


        'IMPRESIó DEL NÚMERO DE PUNT---------------------
        Dim myFont As Font = New Font("arial", 10)
        ' The caller's brush replaces the AliceBlue default and is never disposed here. Callers
        ' pass shared members of Brushes, which must not be disposed.
        Dim myBrush As Brush = Brushes.AliceBlue
        myBrush = ColorCotes
        CharlaEnMarge = CStr(NumeroPunt)


        ' The label is anchored 10 pixels right of and 20 pixels above the unshifted mapped point.
        ' It recomputes the same transform calls as the marker, without the 3.5 offsets.
        aux3 = MdlPrincipal.TransformarXenXprima(X_ZERO_PRIMA + FACTORX_PIXELS_METRES * sngEscalaB + (FACTORX_PIXELS_METRES * sngEscalaC - AMPLA_REAL) / 2 + CoorX, X_FINAL_PRIMA, X_ZERO_PRIMA, AMPLADA_GRAFICA_INICIAL) + 10
        aux4 = MdlPrincipal.TransformarYenYprima(Y_ZERO_PRIMA + FACTORY_PIXELS_METRES * sngEscalaA + (FACTORY_PIXELS_METRES * sngEscalaEy - ALÇADA_REAL) / 2 + ALÇADA_REAL / 2 + CENTRE_GRAVETAT_Z - CoordZ, Y_FINAL_PRIMA, Y_ZERO_PRIMA, ALÇADA_GRAFICA_INICIAL) - 20
        Grafic1.DrawString(CharlaEnMarge, myFont, myBrush, CSng(aux3), CSng(aux4))
        ' Font, pen and fill brush are released. Grafic1 is deliberately left open for the next
        ' call to dispose.
        myFont.Dispose()
        Pencil.Dispose()
        color2.Dispose()


    End Sub

    ''' <summary>
    ''' Draws the numbered marker for the final point in the same way as DibuixarPunt, with one
    ''' colour for both outline and fill. The marker is shifted so that it lies wholly to the left
    ''' of the point.
    ''' </summary>
    Public Sub DibuixarUltimPunt(ByVal CoorX As Double, ByVal CoordZ As Double, ByVal Tram As Integer, ByVal Color As Color, ByVal ColorCotes As Brush, ByVal NumeroPunt As Integer)
        'subrutina per dibuixar el punt que fa referència al PARAMETRE "Tram" controlant els canvis d'alçada entre trams.
        'Cal entrar-hi les coordenades reals del punt, que més endavant es transformaran en coordenades de pixels a la subrutina DibuixarPunt
        'Amb els pixels de finestra (obtinguts DIRECTAMENT de l'usuari mitjançant la interfici gràfica (clientRectangle.height...)
        '*********************************************************************************************************************

        'DECLARACIONS*********************************************
        Dim AMPLA_REAL As Double
        Dim AMPLADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_REAL As Double
        Dim ALÇADA_TRAM As Double
        Dim CENTRE_GRAVETAT_Z As Double
        Dim Y_ZERO_PRIMA As Double
        Dim Dz_metres As Double
        Dim color2 As New SolidBrush(Color.AliceBlue)
        Dim CharlaEnMarge As String
        Dim aux3, aux4 As Double
        Dim Points2 As Integer
        Dim Punts As Integer
        Dim Pencil As Pen
        Dim FACTORX_PIXELS_METRES As Double
        Dim FACTORY_PIXELS_METRES As Double
        Dim X_ZERO_PRIMA As Double
        Dim X_FINAL_PRIMA As Double
        Dim Y_FINAL_PRIMA As Double
        Dim x As Double, y As Double
        Dim PuntFinestraX, PuntFinestraY As Double
        Dim sngEscalaA As Double
        Dim sngEscalaB As Double
        Dim sngEscalaC As Double
        Dim sngEscalaComposta As Double
        Dim sngEscalaEx As Double
        Dim sngEscalaEy As Double
        '****************************************************
        color2.Color = Color
        If Grafic1 IsNot Nothing Then Grafic1.Dispose()
        Grafic1 = FrmTendons.CreateGraphics
        Punts = MdlPrincipal.Trams.ComptarNumeroDeTrams()


        'CALCUL DE l'ALÇADA DE LA PEÇA----------------------
        Dz_metres = 0
        ' Same length sum and tallest-section search as in DibuixarPunt. The window must match
        ' exactly so that the last marker lines up with the others.
        For Points2 = 0 To Punts - 1
            x = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Longitud
            Dz_metres += x
            'Busco quina és l'alçada de la secció
            With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio
                If .K1 = 5 Then
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K2 / 100
                ElseIf .K1 = 6 Then
                    aux4 = 0.3
                Else
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K3 / 100
                End If
            End With
            If aux4 > aux3 Then
                aux3 = aux4
            End If
        Next Points2
        AMPLA_REAL = Dz_metres
        ALÇADA_REAL = aux3
        AMPLADA_GRAFICA_INICIAL = FrmPrincipal.Size.Width
        ALÇADA_GRAFICA_INICIAL = FrmPrincipal.Size.Height

        'DECLARACIONS--------------------------------------------------------------------------------------------------------------------
        sngEscalaA = 0.52
        sngEscalaB = 0.05
        sngEscalaC = 0.9
        sngEscalaEy = 0.4
        sngEscalaEx = 0.3
        sngEscalaComposta = 0.9
        Pencil = New Pen(Color)
        Pencil.Width = 1
        aux3 = 1 - sngEscalaA - sngEscalaEy
        aux4 = 1 - sngEscalaB - sngEscalaC

        'Incialitzem valor de Pixels per la grafica amb valors d'amplada i alçada de la peça
        PuntFinestraX = AMPLA_REAL
        PuntFinestraY = ALÇADA_REAL

        'CALCULS ESCALES-----------
        'Constants que ens donaràn les dimensions a pintar----------------------
        aux3 = PuntFinestraY / sngEscalaEx
        aux4 = PuntFinestraX / sngEscalaComposta

        FACTORX_PIXELS_METRES = aux4 / sngEscalaC
        FACTORY_PIXELS_METRES = aux3 / sngEscalaEy

        'ORÍGEN ORIGINAL ABANS DE CANVIAR D'ESCALA (Coordenades amb ànim de fer referència)----
        X_ZERO_PRIMA = -sngEscalaB * FACTORX_PIXELS_METRES - (FACTORX_PIXELS_METRES * sngEscalaC - PuntFinestraX) / 2
        Y_ZERO_PRIMA = -sngEscalaA * FACTORY_PIXELS_METRES - (FACTORY_PIXELS_METRES * sngEscalaEy - PuntFinestraY) / 2

        'ORIGEN AFECTAT PER EL CANVI D'ESCALA ( Coordenades reals de la peça que fan referència a la coordenada 0,0 de la grafica) - NO ES POT TOCAR
        'FUNCIÓ TRANSFORMAR-GRAFICA----------------------
        X_FINAL_PRIMA = X_ZERO_PRIMA + FACTORX_PIXELS_METRES
        Y_FINAL_PRIMA = Y_ZERO_PRIMA + FACTORY_PIXELS_METRES

        'ESCALAT ORIGINAL------------
        'TransformarGrafica-----------------
        With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio
            If .K1 = 5 Then
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            ElseIf .K1 = 6 Then
                ALÇADA_TRAM = 0.3
                aux4 = 0.15
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            Else
                'Per a totes les seccions de xapa
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K3 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            End If
        End With

        'TRANSFORMAR XPIXELS------------------------
        x = MdlPrincipal.TransformarXenXprima(X_ZERO_PRIMA + FACTORX_PIXELS_METRES * sngEscalaB + (FACTORX_PIXELS_METRES * sngEscalaC - AMPLA_REAL) / 2 + CoorX, X_FINAL_PRIMA, X_ZERO_PRIMA, AMPLADA_GRAFICA_INICIAL)
        ' Subtracting the full 7-pixel width puts the marker's right edge on the mapped X. The
        ' vertical shift stays at half the size, so the marker is centred vertically.
        x = x - 7
        y = MdlPrincipal.TransformarYenYprima(Y_ZERO_PRIMA + FACTORY_PIXELS_METRES * sngEscalaA + (FACTORY_PIXELS_METRES * sngEscalaEy - ALÇADA_REAL) / 2 + ALÇADA_REAL / 2 + CENTRE_GRAVETAT_Z - CoordZ, Y_FINAL_PRIMA, Y_ZERO_PRIMA, ALÇADA_GRAFICA_INICIAL)
        y = y - 3.5
        Grafic1.DrawEllipse(Pencil, CSng(x), CSng(y), 7, 7)
        Grafic1.FillEllipse(color2, CSng(x), CSng(y), 7, 7)


        'IMPRESIó DEL NÚMERO DE PUNT---------------------
        Dim myFont As Font = New Font("arial", 10)
        Dim myBrush As Brush = Brushes.AliceBlue
        myBrush = ColorCotes
        CharlaEnMarge = CStr(NumeroPunt)


        ' Label placement matches DibuixarPunt: 10 pixels right and 20 pixels up from the mapped
        ' point, regardless of the leftward marker shift.
        aux3 = MdlPrincipal.TransformarXenXprima(X_ZERO_PRIMA + FACTORX_PIXELS_METRES * sngEscalaB + (FACTORX_PIXELS_METRES * sngEscalaC - AMPLA_REAL) / 2 + CoorX, X_FINAL_PRIMA, X_ZERO_PRIMA, AMPLADA_GRAFICA_INICIAL) + 10
        aux4 = MdlPrincipal.TransformarYenYprima(Y_ZERO_PRIMA + FACTORY_PIXELS_METRES * sngEscalaA + (FACTORY_PIXELS_METRES * sngEscalaEy - ALÇADA_REAL) / 2 + ALÇADA_REAL / 2 + CENTRE_GRAVETAT_Z - CoordZ, Y_FINAL_PRIMA, Y_ZERO_PRIMA, ALÇADA_GRAFICA_INICIAL) - 20
        Grafic1.DrawString(CharlaEnMarge, myFont, myBrush, CSng(aux3), CSng(aux4))
        myFont.Dispose()
        Pencil.Dispose()
        color2.Dispose()

    End Sub
    ''' <summary>
    ''' Draws a numbered marker with exactly the same window and offsets as DibuixarPunt. The
    ''' difference is that the fill brush takes Color, so outline and fill share one colour.
    ''' </summary>
    Public Sub DibuixarPuntIntermig(ByVal CoorX As Double, ByVal CoordZ As Double, ByVal Tram As Integer, ByVal Color As Color, ByVal ColorShadow As Color, ByVal ColorCotes As Brush, ByVal NumeroPunt As Integer)
        'subrutina per dibuixar el punt que fa referència al PARAMETRE "Tram" controlant els canvis d'alçada entre trams.
        'Cal entrar-hi les coordenades reals del punt, que més endavant es transformaran en coordenades de pixels a la subrutina DibuixarPunt
        'Amb els pixels de finestra (obtinguts DIRECTAMENT de l'usuari mitjançant la interfici gràfica (clientRectangle.height...)
        '*********************************************************************************************************************

        'DECLARACIONS*********************************************
        Dim AMPLA_REAL As Double
        Dim AMPLADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_REAL As Double
        Dim ALÇADA_TRAM As Double
        Dim CENTRE_GRAVETAT_Z As Double
        Dim FACTORX_PIXELS_METRES As Double
        Dim FACTORY_PIXELS_METRES As Double
        Dim X_ZERO_PRIMA As Double
        Dim Y_ZERO_PRIMA As Double
        Dim X_FINAL_PRIMA As Double
        Dim Y_FINAL_PRIMA As Double
        Dim x As Double, y As Double, Dz_metres As Double
        Dim color2 As New SolidBrush(Color.AliceBlue)
        Dim CharlaEnMarge As String
        Dim aux3, aux4 As Double
        Dim PuntFinestraX, PuntFinestraY As Double
        Dim Points2 As Integer
        Dim Punts As Integer
        Dim Pencil As Pen
        Dim sngEscalaA As Double
        Dim sngEscalaB As Double
        Dim sngEscalaC As Double
        Dim sngEscalaComposta As Double
        Dim sngEscalaEx As Double
        Dim sngEscalaEy As Double
        '****************************************************
        color2.Color = Color
        If Grafic1 IsNot Nothing Then Grafic1.Dispose()
        Grafic1 = FrmTendons.CreateGraphics
        Punts = MdlPrincipal.Trams.ComptarNumeroDeTrams()


        'CALCUL DE l'ALÇADA DE LA PEÇA----------------------
        Dz_metres = 0
        ' Rebuilds the world window from all spans so that this marker uses the same scale as
        ' markers drawn by the other routines.
        For Points2 = 0 To Punts - 1
            x = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Longitud
            Dz_metres += x
            'Busco quina és l'alçada de la secció
            With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio
                If .K1 = 5 Then
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K2 / 100
                ElseIf .K1 = 6 Then
                    aux4 = 0.3
                Else
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K3 / 100
                End If
            End With
            If aux4 > aux3 Then
                aux3 = aux4
            End If
        Next Points2
        AMPLA_REAL = Dz_metres
        ALÇADA_REAL = aux3
        AMPLADA_GRAFICA_INICIAL = FrmPrincipal.Size.Width
        ALÇADA_GRAFICA_INICIAL = FrmPrincipal.Size.Height

        'DECLARACIONS--------------------------------------------------------------------------------------------------------------------
        sngEscalaA = 0.52
        sngEscalaB = 0.05
        sngEscalaC = 0.9
        sngEscalaEy = 0.4
        sngEscalaEx = 0.3
        sngEscalaComposta = 0.9
        Pencil = New Pen(Color)
        Pencil.Width = 1
        aux3 = 1 - sngEscalaA - sngEscalaEy
        aux4 = 1 - sngEscalaB - sngEscalaC

        'Incialitzem valor de Pixels per la grafica amb valors d'amplada i alçada de la peça
        PuntFinestraX = AMPLA_REAL
        PuntFinestraY = ALÇADA_REAL

        'CALCULS ESCALES-----------
        'Constants que ens donaràn les dimensions a pintar----------------------
        aux3 = PuntFinestraY / sngEscalaEx
        aux4 = PuntFinestraX / sngEscalaComposta

        FACTORX_PIXELS_METRES = aux4 / sngEscalaC
        FACTORY_PIXELS_METRES = aux3 / sngEscalaEy

        'ORÍGEN ORIGINAL ABANS DE CANVIAR D'ESCALA (Coordenades amb ànim de fer referència)----
        X_ZERO_PRIMA = -sngEscalaB * FACTORX_PIXELS_METRES - (FACTORX_PIXELS_METRES * sngEscalaC - PuntFinestraX) / 2
        Y_ZERO_PRIMA = -sngEscalaA * FACTORY_PIXELS_METRES - (FACTORY_PIXELS_METRES * sngEscalaEy - PuntFinestraY) / 2

        'ORIGEN AFECTAT PER EL CANVI D'ESCALA ( Coordenades reals de la peça que fan referència a la coordenada 0,0 de la grafica) - NO ES POT TOCAR
        'FUNCIÓ TRANSFORMAR-GRAFICA----------------------
        X_FINAL_PRIMA = X_ZERO_PRIMA + FACTORX_PIXELS_METRES
        Y_FINAL_PRIMA = Y_ZERO_PRIMA + FACTORY_PIXELS_METRES

        'ESCALAT ORIGINAL------------
        'TransformarGrafica-----------------
        With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio
            If .K1 = 5 Then
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            ElseIf .K1 = 6 Then
                ALÇADA_TRAM = 0.3
                aux4 = 0.15
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            Else
                'Per a totes les seccions
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K3 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            End If
        End With

        'TRANSFORMAR XPIXELS------------------------
        x = MdlPrincipal.TransformarXenXprima(X_ZERO_PRIMA + FACTORX_PIXELS_METRES * sngEscalaB + (FACTORX_PIXELS_METRES * sngEscalaC - AMPLA_REAL) / 2 + CoorX, X_FINAL_PRIMA, X_ZERO_PRIMA, AMPLADA_GRAFICA_INICIAL)
        ' Centres the 7×7 marker horizontally, as in DibuixarPunt.
        x = x - 3.5
        y = MdlPrincipal.TransformarYenYprima(Y_ZERO_PRIMA + FACTORY_PIXELS_METRES * sngEscalaA + (FACTORY_PIXELS_METRES * sngEscalaEy - ALÇADA_REAL) / 2 + ALÇADA_REAL / 2 + CENTRE_GRAVETAT_Z - CoordZ, Y_FINAL_PRIMA, Y_ZERO_PRIMA, ALÇADA_GRAFICA_INICIAL)
        y = y - 3.5
        Grafic1.DrawEllipse(Pencil, CSng(x), CSng(y), 7, 7)
        Grafic1.FillEllipse(color2, CSng(x), CSng(y), 7, 7)


        'IMPRESIó DEL NÚMERO DE PUNT---------------------
        Dim myFont As Font = New Font("arial", 10)
        Dim myBrush As Brush = Brushes.AliceBlue
        myBrush = ColorCotes
        CharlaEnMarge = CStr(NumeroPunt)


        ' Label offset of 10 pixels right and 20 pixels up from the mapped point.
        aux3 = MdlPrincipal.TransformarXenXprima(X_ZERO_PRIMA + FACTORX_PIXELS_METRES * sngEscalaB + (FACTORX_PIXELS_METRES * sngEscalaC - AMPLA_REAL) / 2 + CoorX, X_FINAL_PRIMA, X_ZERO_PRIMA, AMPLADA_GRAFICA_INICIAL) + 10
        aux4 = MdlPrincipal.TransformarYenYprima(Y_ZERO_PRIMA + FACTORY_PIXELS_METRES * sngEscalaA + (FACTORY_PIXELS_METRES * sngEscalaEy - ALÇADA_REAL) / 2 + ALÇADA_REAL / 2 + CENTRE_GRAVETAT_Z - CoordZ, Y_FINAL_PRIMA, Y_ZERO_PRIMA, ALÇADA_GRAFICA_INICIAL) - 20
        Grafic1.DrawString(CharlaEnMarge, myFont, myBrush, CSng(aux3), CSng(aux4))
        myFont.Dispose()
        Pencil.Dispose()
        color2.Dispose()

    End Sub

    ''' <summary>
    ''' Draws a smaller, unlabelled 6-pixel marker at a real point. It uses the same window and
    ''' span-centroid rules as the numbered markers, with ColorLlapis for the outline and
    ''' ColorShadow for the fill.
    ''' </summary>
    Public Sub DibuixarPuntInflexio(ByVal CoorX As Double, ByVal CoordZ As Double, ByVal Tram As Integer, ByVal ColorLlapis As Color, ByVal ColorShadow As Color)
        'subrutina per dibuixar el punt que fa referència al PARAMETRE "Tram" controlant els canvis d'alçada entre trams.
        'Cal entrar-hi les coordenades reals del punt, que més endavant es transformaran en coordenades de pixels a la subrutina DibuixarPunt
        'Amb els pixels de finestra (obtinguts DIRECTAMENT de l'usuari mitjançant la interfici gràfica (clientRectangle.height...)
        '*********************************************************************************************************************

        'DECLARACIONS*********************************************
        Dim AMPLA_REAL As Double
        Dim AMPLADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_GRAFICA_INICIAL As Double
        Dim ALÇADA_REAL As Double
        Dim ALÇADA_TRAM As Double
        Dim CENTRE_GRAVETAT_Z As Double
        Dim FACTORX_PIXELS_METRES As Double
        Dim FACTORY_PIXELS_METRES As Double
        Dim X_ZERO_PRIMA As Double
        Dim Y_ZERO_PRIMA As Double
        Dim X_FINAL_PRIMA As Double
        Dim Y_FINAL_PRIMA As Double
        Dim x As Double, y As Double, Dz_metres As Double
        Dim color2 As New SolidBrush(Color.AliceBlue)
        Dim aux3, aux4 As Double
        Dim PuntFinestraX, PuntFinestraY As Double
        Dim Points2 As Integer
        Dim Punts As Integer
        Dim Pencil As Pen
        Dim sngEscalaA As Double
        Dim sngEscalaB As Double
        Dim sngEscalaC As Double
        Dim sngEscalaComposta As Double
        Dim sngEscalaEx As Double
        Dim sngEscalaEy As Double
        '****************************************************
        color2.Color = ColorShadow
        If Grafic1 IsNot Nothing Then Grafic1.Dispose()
        Grafic1 = FrmTendons.CreateGraphics
        Punts = MdlPrincipal.Trams.ComptarNumeroDeTrams()


        'CALCUL DE l'ALÇADA DE LA PEÇA----------------------
        Dz_metres = 0
        ' Same whole-beam window computation, so this marker shares the scale of the numbered
        ' ones.
        For Points2 = 0 To Punts - 1
            x = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Longitud
            Dz_metres += x
            'Busco quina és l'alçada de la secció
            With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio
                If .K1 = 5 Then
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K2 / 100
                ElseIf .K1 = 6 Then
                    aux4 = 0.3
                Else
                    aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Points2).Seccio.K3 / 100
                End If
            End With
            If aux4 > aux3 Then
                aux3 = aux4
            End If
        Next Points2
        AMPLA_REAL = Dz_metres
        ALÇADA_REAL = aux3
        AMPLADA_GRAFICA_INICIAL = FrmPrincipal.Size.Width
        ALÇADA_GRAFICA_INICIAL = FrmPrincipal.Size.Height

        'DECLARACIONS--------------------------------------------------------------------------------------------------------------------
        sngEscalaA = 0.52
        sngEscalaB = 0.05
        sngEscalaC = 0.9
        sngEscalaEy = 0.4
        sngEscalaEx = 0.3
        sngEscalaComposta = 0.9
        Pencil = New Pen(ColorLlapis)
        Pencil.Width = 1
        aux3 = 1 - sngEscalaA - sngEscalaEy
        aux4 = 1 - sngEscalaB - sngEscalaC

        'Incialitzem valor de Pixels per la grafica amb valors d'amplada i alçada de la peça
        PuntFinestraX = AMPLA_REAL
        PuntFinestraY = ALÇADA_REAL

        'CALCULS ESCALES-----------
        'Constants que ens donaràn les dimensions a pintar----------------------
        aux3 = PuntFinestraY / sngEscalaEx
        aux4 = PuntFinestraX / sngEscalaComposta

        FACTORX_PIXELS_METRES = aux4 / sngEscalaC
        FACTORY_PIXELS_METRES = aux3 / sngEscalaEy

        'ORÍGEN ORIGINAL ABANS DE CANVIAR D'ESCALA (Coordenades amb ànim de fer referència)----
        X_ZERO_PRIMA = -sngEscalaB * FACTORX_PIXELS_METRES - (FACTORX_PIXELS_METRES * sngEscalaC - PuntFinestraX) / 2
        Y_ZERO_PRIMA = -sngEscalaA * FACTORY_PIXELS_METRES - (FACTORY_PIXELS_METRES * sngEscalaEy - PuntFinestraY) / 2

        'ORIGEN AFECTAT PER EL CANVI D'ESCALA ( Coordenades reals de la peça que fan referència a la coordenada 0,0 de la grafica) - NO ES POT TOCAR
        'FUNCIÓ TRANSFORMAR-GRAFICA----------------------
        X_FINAL_PRIMA = X_ZERO_PRIMA + FACTORX_PIXELS_METRES
        Y_FINAL_PRIMA = Y_ZERO_PRIMA + FACTORY_PIXELS_METRES

        'ESCALAT ORIGINAL------------
        'TransformarGrafica-----------------

        Dim PrimerCop As Boolean
        PrimerCop = True


        ' The centroid of span Tram sets the vertical reference, as in the other marker routines.
        With MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio
            If .K1 = 5 Then
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K2 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            ElseIf .K1 = 6 Then
                ALÇADA_TRAM = 0.3
                aux4 = 0.15
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            Else
                'Per a totes les seccions de xapa
                ALÇADA_TRAM = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.K3 / 100
                aux4 = MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(Tram).Seccio.CentreDeGravetatZ() / 100
                CENTRE_GRAVETAT_Z = aux4
                Dz_metres = ALÇADA_TRAM - aux4
            End If
        End With

        'TRANSFORMAR XPIXELS------------------------
        x = MdlPrincipal.TransformarXenXprima(X_ZERO_PRIMA + FACTORX_PIXELS_METRES * sngEscalaB + (FACTORX_PIXELS_METRES * sngEscalaC - AMPLA_REAL) / 2 + CoorX, X_FINAL_PRIMA, X_ZERO_PRIMA, AMPLADA_GRAFICA_INICIAL)
        x = x - 3.5
        y = MdlPrincipal.TransformarYenYprima(Y_ZERO_PRIMA + FACTORY_PIXELS_METRES * sngEscalaA + (FACTORY_PIXELS_METRES * sngEscalaEy - ALÇADA_REAL) / 2 + ALÇADA_REAL / 2 + CENTRE_GRAVETAT_Z - CoordZ, Y_FINAL_PRIMA, Y_ZERO_PRIMA, ALÇADA_GRAFICA_INICIAL)
        y = y - 3.5
        ' The box is 6 pixels wide but starts 3.5 pixels up and left of the mapped point, so its
        ' centre sits half a pixel up and left of the point.
        Grafic1.DrawEllipse(Pencil, CSng(x), CSng(y), 6, 6)
        Grafic1.FillEllipse(color2, CSng(x), CSng(y), 6, 6)
        Pencil.Dispose()
        color2.Dispose()
    End Sub
    ''' <summary>
    ''' Redraws every tendon point in BlueViolet, numbering them from 1. For each point it converts
    ''' the span-local CoordenadaX into a beam-wide X and chooses the marker routine from the
    ''' point's position in the list and its span.
    ''' </summary>
    Public Sub DibuixarTotsElsPunts()
        Dim xx As Double, yy As Double
        Dim trobat As Boolean
        Dim formaux As Double, sumalongitud As Double
        Dim ColorCotes As Brush
        Dim ColorLlapis As Color
        ' Outline, fill and label all use BlueViolet. The same colour is passed as both pen and
        ' fill colour below.
        ColorLlapis = Color.BlueViolet
        ColorCotes = Brushes.BlueViolet
        Dim Tramactual As Integer
        Dim PuntCount As Integer
        Dim Trams As Integer
        ' Trams holds the span count and PuntCount the point count. The loop below visits points
        ' in collection order.
        Trams = MdlPrincipal.Trams.ComptarNumeroDeTrams()
        PuntCount = MdlPrincipal.PuntDinsTram.ComptarNumeroDePunts()
        sumalongitud = 0
        '+++++++++++++++++++++++++++++++++
        For i = 0 To PuntCount - 1
            ' Denominacio is one-based, so subtracting 1 gives the zero-based span index that the
            ' marker routines need.
            Tramactual = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).Tram.Denominacio - 1
            ' The final point in the list is handled first, before the span tests. It always uses
            ' DibuixarUltimPunt, whatever span it reports.
            If i = PuntCount - 1 Then '***********************************ÚLTIM PUNT**************************************************
                formaux = 0
                ' Adds the lengths of every span except the last, which gives the start of the
                ' final span. For spans 8, 10 and 6, formaux = 18, so CoordenadaX 5.5 becomes
                ' 23.5.
                For j = 0 To Trams - 1
                    If j < Trams - 1 Then
                        formaux = formaux + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(j).Longitud()
                    ElseIf j = Trams - 1 Then
                        formaux = formaux
                    End If
                Next
                xx = formaux + MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                ' Labels are one-based: the point at index i is shown as i + 1.
                DibuixarUltimPunt(xx, yy, Tramactual, ColorLlapis, ColorCotes, i + 1)
            ElseIf Tramactual = 0 Then '*************************************************PUNTS DEL PRIMER TRAM*****************************************************
                xx = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                DibuixarPunt(xx, yy, Tramactual, ColorLlapis, ColorLlapis, ColorCotes, i + 1)
            ElseIf Tramactual > 0 Then
                formaux = 0
                ' Adds the lengths of spans 0 to Tramactual - 1; the Tramactual step adds nothing.
                ' For spans 8, 10 and 6 and a point in span index 2, formaux = 18, and CoordenadaX
                ' 2.5 gives xx = 20.5.
                For j = 0 To Tramactual
                    If j = Tramactual Then
                        formaux = formaux
                    ElseIf j < Tramactual Then
                        formaux = formaux + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(j).Longitud()
                    End If
                Next
                Dim PuntAnterior As Integer
                ' The span index of the previous point in the list is compared with the current
                ' one to detect a change of span.
                PuntAnterior = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i - 1).Tram.Denominacio - 1
                ' The result of HiHaCanviDeTram selects the marker routine. False draws with
                ' DibuixarPunt and True draws with DibuixarPuntIntermig, with identical
                ' coordinates and colours.
                trobat = MdlPrincipal.HiHaCanviDeTram(Tramactual, PuntAnterior)
                If trobat = False Then
                    xx = formaux + MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                    yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                    DibuixarPunt(xx, yy, Tramactual, ColorLlapis, ColorLlapis, ColorCotes, i + 1)
                ElseIf trobat = True Then
                    xx = formaux + MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                    yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                    DibuixarPuntIntermig(xx, yy, Tramactual, ColorLlapis, ColorLlapis, ColorCotes, i + 1)
                End If
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Redraws all points like DibuixarTotsElsPunts, but the point whose zero-based index equals
    ''' PuntSeleccionat gets a yellow outline and fill. Its label stays BlueViolet. An index outside
    ''' 0 to PuntCount - 1 highlights nothing.
    ''' </summary>
    Public Sub DibuixarTotsElsPuntsAmbPuntSeleccionat(ByVal PuntSeleccionat As Integer)

        Dim xx As Double, yy As Double
        Dim trobat As Boolean
        Dim formaux As Double, sumalongitud As Double
        Dim ColorCotes As Brush
        Dim ColorLlapis As Color

        Dim Tramactual As Integer
        Dim PuntCount As Integer
        Dim Trams As Integer
        Trams = MdlPrincipal.Trams.ComptarNumeroDeTrams()
        PuntCount = MdlPrincipal.PuntDinsTram.ComptarNumeroDePunts()
        sumalongitud = 0
        '+++++++++++++++++++++++++++++++++
        For i = 0 To PuntCount - 1
            ' Colours are reset for every point, so only the matching index is yellow. The same
            ' colour is passed as both pen and fill colour to the marker routines.
            If i = PuntSeleccionat Then
                ColorLlapis = Color.Yellow
                ColorCotes = Brushes.BlueViolet
            Else
                ColorLlapis = Color.BlueViolet
                ColorCotes = Brushes.BlueViolet
            End If

            ' Zero-based span index of the current point, taken from its one-based Denominacio.
            Tramactual = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).Tram.Denominacio - 1
            ' The last point in the list goes to DibuixarUltimPunt. If it is the selected point,
            ' the yellow colour serves as both its outline and fill.
            If i = PuntCount - 1 Then '***********************************ÚLTIM PUNT**************************************************
                formaux = 0
                ' Start of the final span: the summed lengths of all spans but the last, added to
                ' the point's local X.
                For j = 0 To Trams - 1
                    If j < Trams - 1 Then
                        formaux = formaux + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(j).Longitud()
                    ElseIf j = Trams - 1 Then
                        formaux = formaux
                    End If
                Next
                xx = formaux + MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                DibuixarUltimPunt(xx, yy, Tramactual, ColorLlapis, ColorCotes, i + 1)
            ElseIf Tramactual = 0 Then '*************************************************PUNTS DEL PRIMER TRAM*****************************************************
                ' First-span points use their local X unchanged, because that span starts at 0.
                xx = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                DibuixarPunt(xx, yy, Tramactual, ColorLlapis, ColorLlapis, ColorCotes, i + 1)
            ElseIf Tramactual > 0 Then
                formaux = 0
                ' Sums the lengths of the spans before Tramactual to offset the point's local X
                ' along the whole beam.
                For j = 0 To Tramactual
                    If j = Tramactual Then
                        formaux = formaux
                    ElseIf j < Tramactual Then
                        formaux = formaux + MdlPrincipal.Trams.EntrarDinsDelComponentDeLaColeccio(j).Longitud()
                    End If
                Next
                Dim PuntAnterior As Integer
                ' Span index of the previous point. HiHaCanviDeTram below compares it with the
                ' current span to decide whether DibuixarPuntIntermig draws the marker.
                PuntAnterior = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i - 1).Tram.Denominacio - 1
                trobat = MdlPrincipal.HiHaCanviDeTram(Tramactual, PuntAnterior)
                If trobat = False Then
                    xx = formaux + MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                    yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                    DibuixarPunt(xx, yy, Tramactual, ColorLlapis, ColorLlapis, ColorCotes, i + 1)
                ElseIf trobat = True Then
                    xx = formaux + MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaX()
                    yy = MdlPrincipal.PuntDinsTram.EntrarDinsDelComponentDeLaColeccio(i).CoordenadaZ()
                    DibuixarPuntIntermig(xx, yy, Tramactual, ColorLlapis, ColorLlapis, ColorCotes, i + 1)

                End If
            End If
        Next i
    End Sub
End Module
