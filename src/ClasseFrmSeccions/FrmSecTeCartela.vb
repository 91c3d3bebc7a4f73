' Collects six dimensions of a T-shaped section with a step under its top band, draws it to scale
' on the form, and accepts it only once fixed size rules pass and a name is given.
' DibuixarTeAmbCartela reads the boxes into m_Dada1 to m_Dada6 and checks them. It then either
' opens a warning or draws through TransformarXenXprima and TransformarYenYprima. Load, Paint,
' Enter in any box and the disposal of a warning each call it again. Each warning's closing
' corrects at most one box, so repeated close-and-redraw cycles move the input toward valid
' values. Button1 and Button2 end the form through m_EsAcceptat or m_Cancelat.
Imports Clase_Seccio
Imports System.Drawing.Drawing2D

''' <summary>
''' Holds the entered dimensions and the flags a caller reads after the form closes. All drawing
''' state lives in local variables of DibuixarTeAmbCartela, so every call recomputes the whole
''' picture from the text boxes.
''' </summary>
Public Class FrmSecTeCartela

    ''' <summary>
    ''' Filled by DibuixarTeAmbCartela whenever all six boxes are non-zero, even if the values then
    ''' fail the checks, and by Button1_Click from the boxes before it checks them.
    ''' </summary>
    Public m_Dada1 As Double    'amplada
    ''' <summary>
    ''' In the drawing, m_Dada1 is the full width of the top band and m_Dada2 the total height.
    ''' m_Dada3 is the depth of that top band, m_Dada4 the depth of the step beneath it, m_Dada5 the
    ''' width of the vertical stem, and m_Dada6 how far the step reaches past the stem on each side.
    ''' All are in the units typed; the drawing rescales them to the window.
    ''' </summary>
    Public m_Dada2 As Double    'alçada
    Public m_Dada3 As Double    'espessor àla superior
    Public m_Dada4 As Double    'espessor àla inferior
    Public m_Dada5 As Double    'espessor ànima
    Public m_Dada6 As Double    'vol àla inferior

    ''' <summary>
    ''' Set True in Load and never read inside this class.
    ''' </summary>
    Public m_Carregat As Boolean = False    'Deixem de mostrar formularis innecessaris
    ''' <summary>
    ''' Only Button2 sets this. Closing the window from its frame leaves both m_Cancelat and
    ''' m_EsAcceptat False, which a caller can tell apart from either button.
    ''' </summary>
    Public m_Cancelat As Boolean = False    'En el cas de cancel·lar
    ''' <summary>
    ''' Set True only by Button1_Click after every check passes, just before Close.
    ''' </summary>
    Public m_EsAcceptat As Boolean = False  'Per a organitzar l'ordre d'evolució del programa
    ''' <summary>
    ''' Read only in Load, so a caller must set it before the form loads for TextBox7 to become
    ''' read-only.
    ''' </summary>
    Public m_EstemEditantTeCartela As Boolean = False  'Per fer les comprovacions oportunes per a poder editar l'objecte al final
    Private m_Pintant As Boolean = False    'Cert mentre el Paint redibuixa: llavors no s'obre cap avís

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance moves the FormClosing and
    ''' Disposed handlers below onto it. An earlier instance that is still open no longer reaches
    ''' them.
    ''' </summary>
    Private WithEvents FrmAvis3 As FrmAvis3
    Private WithEvents FrmAvisDades As FrmAvisDades
    Private WithEvents FrmAvisEditar As FrmAvisEditar
    Private WithEvents FrmAvisNom As FrmAvisNom

    ''' <summary>
    ''' Reads the six boxes and checks them in the same order as Button1_Click. When all pass, it
    ''' clears the form surface and paints the outline, a translucent fill, dimension lines, axes
    ''' and value labels. World coordinates put the section's lower-left corner at the origin, with
    ''' x to the right and y upward, and every point goes through the two Transformar functions to
    ''' pixels. The results are m_Dada1 to m_Dada6, the picture, and possibly a non-modal warning.
    ''' </summary>
    Public Sub DibuixarTeAmbCartela()
        'És el procediment que s'encarrega de dibuixar en el formulari la secció que s'introdueix
        Dim dada1 As Double
        Dim dada2 As Double
        Dim dada3 As Double
        Dim dada4 As Double
        Dim dada5 As Double
        Dim dada6 As Double

        ' CreateGraphics draws straight onto the form surface, not into PictureBox1, and is not
        ' kept. Anything that makes the form repaint erases the section until this method runs
        ' again, which the Paint handler does. Child controls sit above this surface and hide
        ' whatever is drawn under them.
        Dim objGraphics As Graphics = CreateGraphics()   'Crear l'objecte gràfic
        ' Outside Paint, a fresh warning instance is created on every call, even when the input
        ' turns out valid and it is never shown. During Paint the existing instance is reused.
        If Not m_Pintant Then FrmAvis3 = New FrmAvis3

        ' Val turns empty or non-numeric text into 0, so a blank box lands here. This branch does
        ' nothing: no warning, no Clear, and the previous drawing stays on screen until a later
        ' call succeeds.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 _
            Or Val(TextBox4.Text) = 0 Or Val(TextBox5.Text) = 0 Or Val(TextBox6.Text) = 0 Then

        Else
            ' The fields are updated before the checks, so after a failing call they hold the
            ' rejected values.
            m_Dada1 = Val(TextBox1.Text) 'Amplada
            m_Dada2 = Val(TextBox2.Text) 'Alçada
            m_Dada3 = Val(TextBox3.Text) 'Espessor àla superior
            m_Dada4 = Val(TextBox4.Text) 'Espessor àla inferior
            m_Dada5 = Val(TextBox5.Text) 'Espessor ànima
            m_Dada6 = Val(TextBox6.Text) 'Vol àla inferior

            ' Minimum sizes: width and height at least 10, and each depth, the stem and the
            ' overhang at least 2. Negative values also fail here; for example, width 8 with
            ' everything else valid is rejected.
            If m_Dada1 < 10 Or m_Dada2 < 10 Or m_Dada3 < 2 Or m_Dada4 < 2 Or m_Dada5 < 2 Or m_Dada6 < 2 Then
                ' The warning receives the raw box values, while FrmAvis3_FormClosing later reads
                ' the boxes again rather than these properties.
                FrmAvis3.Dada1 = Val(TextBox1.Text) 'Amplada
                FrmAvis3.Dada2 = Val(TextBox2.Text) 'Alçada
                FrmAvis3.Dada3 = Val(TextBox3.Text) 'Espessor àla superior
                FrmAvis3.Dada4 = Val(TextBox4.Text) 'Espessor àla inferior
                FrmAvis3.Dada5 = Val(TextBox5.Text) 'Espessor ànima
                FrmAvis3.Dada6 = Val(TextBox6.Text) 'Vol àla inferior
                ' Shown non-modally, so it is disposed when closed. FrmAvis3_FormClosing first
                ' corrects the first failing box, then disposal runs DibuixarTeAmbCartela again,
                ' which may warn again. For example, width 5 and height 5 take two cycles: the
                ' first sets width to 10, the second height to 10.
                If Not m_Pintant Then FrmAvis3.Show()
            ElseIf m_Dada2 < m_Dada3 + m_Dada4 Then
                ' Height must hold the top band and the step together: height 10 with depths 6 and
                ' 5 fails, since 10 < 11.
                FrmAvis3.Dada1 = Val(TextBox1.Text) 'Amplada
                FrmAvis3.Dada2 = Val(TextBox2.Text) 'Alçada
                FrmAvis3.Dada3 = Val(TextBox3.Text) 'Espessor àla superior
                FrmAvis3.Dada4 = Val(TextBox4.Text) 'Espessor àla inferior
                FrmAvis3.Dada5 = Val(TextBox5.Text) 'Espessor ànima
                FrmAvis3.Dada6 = Val(TextBox6.Text) 'Vol àla inferior
                If Not m_Pintant Then FrmAvis3.Show()
            ElseIf m_Dada1 < (m_Dada5 + 2 * m_Dada6) Then
                FrmAvis3.Dada1 = Val(TextBox1.Text) 'Amplada
                FrmAvis3.Dada2 = Val(TextBox2.Text) 'Alçada
                FrmAvis3.Dada3 = Val(TextBox3.Text) 'Espessor àla superior
                FrmAvis3.Dada4 = Val(TextBox4.Text) 'Espessor àla inferior
                FrmAvis3.Dada5 = Val(TextBox5.Text) 'Espessor ànima
                FrmAvis3.Dada6 = Val(TextBox6.Text) 'Vol àla inferior
                If Not m_Pintant Then FrmAvis3.Show()
            Else
                dada1 = m_Dada1 'Amplada
                dada2 = m_Dada2 'Alçada
                dada3 = m_Dada3 'Espessor àla superior
                dada4 = m_Dada4 'Espessor àla inferior
                dada5 = m_Dada5 'Espessor ànima
                dada6 = m_Dada6 'Vol àla inferior

                ' The pixel extent is the form's outer Size. Xmin..Xmax is stretched over Width
                ' and Ymin..Ymax over Height independently, so the picture's aspect follows the
                ' form's.
                Dim alçWL As Double = Size.Width    'Amplada
                Dim alçHL As Double = Size.Height   'Alçada

                '************************************************Propietats per ensenyar les dades en el formulari*
                Dim propiinicialy As Double = 0.06      'Propietat inicial en y. Per a que quedi centrat
                ' These are fractions of the world window. The section is centred in a band that
                ' starts 0.08 of the width from the left and is 0.7 wide, and starts 0.06 of the
                ' height from the bottom and is 0.69 tall.
                Dim propialtura As Double = 0.08        '% de l'amplada, espai en blanc a l'esquerra
                Dim propiamplada As Double = 0.7        '% de l'amplada, espai per l'amplada
                Dim propialçada As Double = 0.69        '% de l'alçada, espai per l'alçada en Y
                Dim propiamplada3 As Double
                Dim propialçada3 As Double
                ' dada1 cannot be zero here. Whatever the branch, alçY and amplY below both come
                ' out as the larger of width and height divided by 0.7. For width 200 and height
                ' 300, relacio is 1.5 and propialçada3 is 0.7/1.5 = 0.4667, so both become 300/0.7
                ' = 428.57. The larger dimension therefore sets the scale on both axes.
                Dim relacio As Double = dada2 / dada1
                If relacio = 1 Then
                    propiamplada3 = 0.7
                    propialçada3 = 0.7
                ElseIf relacio > 1 Then
                    propiamplada3 = 0.7
                    propialçada3 = 0.7 * (1 / relacio)
                ElseIf relacio < 1 Then
                    propiamplada3 = 0.7 * relacio
                    propialçada3 = 0.7
                End If

                '************************************************Objecte pen per dibuixar********************
                Dim lapis3 As Pen = New Pen(Color.White)
                lapis3.Width = 2
                Dim lapis2 As Pen = New Pen(Color.Gray)
                lapis2.Width = 1


                ' Clearing to black happens only on this valid branch, wiping the previous section
                ' before the new one is drawn.
                objGraphics.Clear(Color.Black)   'Limpiar l'objecte gràfic
                '********************************************************************************************
                '*****************************Ploteig de les mides d'una secció en pixels********************
                '********************************************************************************************

                Dim proportioY As Double = 1 - propiinicialy - propialçada      'Proporció de l'altura no utilitzada en y
                ' The leftover fractions are 0.25 of the height above the band and 0.22 of the
                ' width to its right, where the right-hand dimension lines and labels go.
                Dim proportioX As Double = 1 - propialtura - propiamplada       'Proporció de l'amplada no utilitzada en x

                ' auxX and auxY are the world width and height of the whole window, chosen so the
                ' larger dimension equals 0.49 of auxX and 0.483 of auxY. With width 200 and
                ' height 300, auxX = 428.57/0.7 = 612.24 and auxY = 428.57/0.69 = 621.12.
                Dim width As Double = dada1
                Dim heigthY As Double = dada2
                Dim alçY As Double = heigthY / propiamplada3
                Dim amplY As Double = width / propialçada3
                Dim auxX As Double = amplY / propiamplada
                Dim auxY As Double = alçY / propialçada

                ' Xmin and Ymin put the section's left edge at world x = 0 and its bottom at y =
                ' 0, centred in the band. Continuing the example, Xmin = -48.98 - 114.29 =
                ' -163.27, Xmax = 448.97, Ymin = -37.27 - 64.29 = -101.55 and Ymax = 519.57. For
                ' any input, the centre (dada1/2, dada2/2) then lands at 0.43 of the window width
                ' and 0.405 of its height.
                Dim Xmin As Double = 0 - propialtura * auxX - (auxX * propiamplada - width) / 2
                Dim Ymin As Double = 0 - propiinicialy * auxY - (auxY * propialçada - heigthY) / 2
                Dim Xmax As Double = Xmin + auxX
                Dim Ymax As Double = Ymin + auxY

                Dim yLinia As Double
                Dim xInici As Double
                Dim xFinal As Double
                Dim xLinia As Double
                Dim yInici As Double
                Dim yFinal As Double

                '********************************************************************************************
                '*****************************Ploteig del contorn de la secció*******************************
                '********************************************************************************************

                'àla superior
                yLinia = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL)
                ' The long expressions above reduce to simple world values. Ymin + 0.75·auxY -
                ' (0.69·auxY - dada2)/2 is dada2, and Xmin + 0.08·auxX + (0.7·auxX - dada1)/2 is
                ' 0, so this draws the top edge from (0, dada2) to (dada1, dada2).
                objGraphics.DrawLine(lapis3, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                'àla inferior
                yLinia = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL)
                ' Draws the bottom edge of the stem only: y = 0 from x = (dada1 - dada5)/2 to
                ' (dada1 + dada5)/2, centred under the top band.
                objGraphics.DrawLine(lapis3, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                ' Underside of the top band at y = dada2 - dada3, left part, from x = 0 to the
                ' step's left end at (dada1 - dada5)/2 - dada6. The next block mirrors it on the
                ' right, from (dada1 + dada5)/2 + dada6 to dada1.
                yLinia = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2 - dada6, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis3, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                yLinia = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - (dada1 - dada5) / 2 + dada6), Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis3, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                'cartela
                yLinia = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2 - dada6, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2, Xmax, Xmin, alçWL)
                ' Underside of the step at y = dada2 - dada3 - dada4, drawn only where it sticks
                ' out past the stem: dada6 wide on the left here, and on the right in the next
                ' block.
                objGraphics.DrawLine(lapis3, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                yLinia = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2 + dada5, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2 + dada5 + dada6, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis3, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                'costats de l'àla superior
                xLinia = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                ' Vertical ends of the top band, at x = 0 here and x = dada1 next, from y = dada2
                ' - dada3 up to dada2.
                objGraphics.DrawLine(lapis3, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                xLinia = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis3, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                'ànima
                xLinia = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL)
                ' Stem sides at x = (dada1 - dada5)/2 and (dada1 + dada5)/2, from y = 0 up to the
                ' step's underside. With dada2 = dada3 + dada4, which the height rule allows, they
                ' shrink to a point.
                objGraphics.DrawLine(lapis3, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                xLinia = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis3, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                'costats de la cartela
                xLinia = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2 - dada6, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL)
                ' Step sides at x = (dada1 - dada5)/2 - dada6 and (dada1 + dada5)/2 + dada6,
                ' spanning the step's depth dada4.
                objGraphics.DrawLine(lapis3, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                xLinia = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2 + dada5 + dada6, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis3, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                ' Alpha 110 of 255 makes the fill translucent, so the white outline drawn before
                ' it still shows through, dimmed.
                Dim colorRegio As Color = Color.FromArgb(110, 100, 100, 100)  'definició del color
                Dim pincel As Brush = New SolidBrush(colorRegio)
                Dim objGraphics2 As Graphics = CreateGraphics()
                Dim path As GraphicsPath = New GraphicsPath

                ' Pt0 to Pt11 walk the outline clockwise on screen from the top-left corner. The
                ' walk goes across the top, down the right end, in to the step, down it, in to the
                ' stem, down and across the bottom, up the stem, out along the step's underside,
                ' up to the top band, and back to x = 0. Each corner repeats the coordinates of
                ' the matching outline line above, so a change there must be made here too.
                Dim Pt0 As PointF = New PointF()
                Pt0.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL))
                Pt0.Y = CSng(TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL))

                Dim Pt1 As PointF = New PointF()
                Pt1.X = CSng(TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL))
                Pt1.Y = CSng(TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL))

                Dim Pt2 As PointF = New PointF()
                Pt2.X = CSng(TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL))
                Pt2.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL))

                Dim Pt3 As PointF = New PointF()
                Pt3.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - (dada1 - dada5) / 2) + dada6, Xmax, Xmin, alçWL))
                Pt3.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL))

                Dim Pt4 As PointF = New PointF()
                Pt4.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - (dada1 - dada5) / 2) + dada6, Xmax, Xmin, alçWL))
                Pt4.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL))

                Dim Pt5 As PointF = New PointF()
                Pt5.X = CSng(TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL))
                Pt5.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL))

                Dim Pt6 As PointF = New PointF()
                Pt6.X = CSng(TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL))
                Pt6.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL))

                Dim Pt7 As PointF = New PointF()
                Pt7.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL))
                Pt7.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL))

                Dim Pt8 As PointF = New PointF()
                Pt8.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada5) / 2, Xmax, Xmin, alçWL))
                Pt8.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL))

                Dim Pt9 As PointF = New PointF()
                Pt9.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5 - 2 * dada6) / 2, Xmax, Xmin, alçWL))
                Pt9.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL))

                Dim Pt10 As PointF = New PointF()
                Pt10.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5 - 2 * dada6) / 2, Xmax, Xmin, alçWL))
                Pt10.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL))

                Dim Pt11 As PointF = New PointF()
                Pt11.X = CSng(TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL))
                Pt11.Y = CSng(TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL))

                ' Consecutive segments share endpoints, so the path forms one twelve-sided closed
                ' figure; the region built from it is the filled cross-section.
                path.AddLine(Pt0, Pt1)
                path.AddLine(Pt1, Pt2)
                path.AddLine(Pt2, Pt3)
                path.AddLine(Pt3, Pt4)
                path.AddLine(Pt4, Pt5)
                path.AddLine(Pt5, Pt6)
                path.AddLine(Pt6, Pt7)
                path.AddLine(Pt7, Pt8)
                path.AddLine(Pt8, Pt9)
                path.AddLine(Pt9, Pt10)
                path.AddLine(Pt10, Pt11)
                path.AddLine(Pt11, Pt0)

                Dim oRegion As Region = New Region(path)
                objGraphics2.FillRegion(pincel, oRegion)

                '********************************************************************************************
                '*****************************Ploteig de les cotes de la secció******************************
                '********************************************************************************************

                Dim xCotaEsq As Double
                Dim xCotaDreta As Double
                Dim yCotaSup As Double
                Dim yCotaInf As Double

                'L'amplada
                yLinia = TransformarYenYprima(Ymin + (auxY - auxY * proportioY), Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 - 0.01 * auxY, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2 + 0.01 * auxY, Xmax, Xmin, alçWL)
                ' Width dimension on the top edge of the band, world y = Ymin + 0.75·auxY. This
                ' lies above the section, since dada2 never exceeds 0.483 of auxY. It overruns
                ' each end by 0.01·auxY, using the vertical scale even along x.
                objGraphics.DrawLine(lapis2, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                ' Ticks at x = 0 and x = dada1, each reaching 0.01·auxY above and below the
                ' dimension line.
                xCotaEsq = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - 0.01 * auxY, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) + 0.01 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis2, CInt(xCotaEsq), CInt(yInici), CInt(xCotaEsq), CInt(yFinal))

                xCotaDreta = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - 0.01 * auxY, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) + 0.01 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis2, CInt(xCotaDreta), CInt(yInici), CInt(xCotaDreta), CInt(yFinal))

                'L'ànima i el vol de l'àla inferior
                yLinia = TransformarYenYprima(Ymin + auxY * propiinicialy, Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2 - 0.01 * auxY, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2 - (dada1 - dada5) / 2 + dada6 + 0.01 * auxY, Xmax, Xmin, alçWL)
                ' Bottom dimension on the band's lower edge, below the section, running from the
                ' stem's left side to the right end of the step. Its three ticks, at stem left,
                ' stem right and step end, dimension dada5 and one dada6.
                objGraphics.DrawLine(lapis2, CInt(xInici), CInt(yLinia), CInt(xFinal), CInt(yLinia))

                xCotaEsq = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + (dada1 - dada5) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy - 0.01 * auxY, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * propiinicialy + 0.01 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis2, CInt(xCotaEsq), CInt(yInici), CInt(xCotaEsq), CInt(yFinal))

                xCotaDreta = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2 - (dada1 - dada5) / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy - 0.01 * auxY, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * propiinicialy + 0.01 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis2, CInt(xCotaDreta), CInt(yInici), CInt(xCotaDreta), CInt(yFinal))

                xCotaDreta = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2 - (dada1 - dada5) / 2 + dada6, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy - 0.01 * auxY, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * propiinicialy + 0.01 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis2, CInt(xCotaDreta), CInt(yInici), CInt(xCotaDreta), CInt(yFinal))

                'L'alçada
                xLinia = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + auxX * 0.1, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 - 0.01 * auxY, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2 + 0.01 * auxY, Ymax, Ymin, alçHL)
                ' Height dimension 0.1·auxX right of the band, from y = 0 to y = dada2 with the
                ' same small overrun. Of its ticks, yCotaSup marks y = 0 and yCotaInf marks y =
                ' dada2.
                objGraphics.DrawLine(lapis2, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                yCotaSup = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + auxX * 0.1 - 0.01 * auxY, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + auxX * 0.1 + 0.01 * auxY, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis2, CInt(xInici), CInt(yCotaSup), CInt(xFinal), CInt(yCotaSup))

                yCotaInf = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + auxX * 0.1 - 0.01 * auxY, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + auxX * 0.1 + 0.01 * auxY, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis2, CInt(xInici), CInt(yCotaInf), CInt(xFinal), CInt(yCotaInf))

                'Dimensió de l'espessor de les àles
                xLinia = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.01 * auxX, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4) - 0.01 * auxY, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2 + 0.01 * auxY, Ymax, Ymin, alçHL)
                ' Depth dimension 0.01·auxX right of the band, from the step's underside to the
                ' top. Ticks at dada2 - dada3, dada2 and dada2 - dada3 - dada4 cover dada3 and
                ' dada4 together.
                objGraphics.DrawLine(lapis2, CInt(xLinia), CInt(yInici), CInt(xLinia), CInt(yFinal))

                yCotaSup = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3), Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.01 * auxX - 0.01 * auxY, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.01 * auxX + 0.01 * auxY, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis2, CInt(xInici), CInt(yCotaSup), CInt(xFinal), CInt(yCotaSup))

                yCotaInf = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2, Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.01 * auxX - 0.01 * auxY, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.01 * auxX + 0.01 * auxY, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis2, CInt(xInici), CInt(yCotaInf), CInt(xFinal), CInt(yCotaInf))

                yCotaSup = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + (dada2 - dada3 - dada4), Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.01 * auxX - 0.01 * auxY, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.01 * auxX + 0.01 * auxY, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis2, CInt(xInici), CInt(yCotaSup), CInt(xFinal), CInt(yCotaSup))

                '********************************************************************************************
                '*****************************Ploteig dels eixos de la secció********************************
                '********************************************************************************************

                Dim lapis4 As Pen = New Pen(Color.Red)
                lapis4.Width = 1

                Dim lapis5 As Pen = New Pen(Color.YellowGreen)
                lapis5.Width = 1
                ' Axis tips as fractions of the window: the Y axis ends at 0.74 of the width and
                ' the Z axis at 0.7 of the height. Because the centre always sits at 0.43 and
                ' 0.405, both axes run right and up with positive lengths of 0.31 and 0.295 of the
                ' window.
                Dim dimladX As Double = 0.74
                Dim dimladY As Double = 0.7

                Dim yEixY As Double
                Dim xEixZ As Double
                Dim yFletxa1 As Double
                Dim xFletxa1 As Double
                Dim yFletxa2 As Double
                Dim xFletxa2 As Double

                'Eix Y
                yEixY = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + dada2 / 2, Ymax, Ymin, alçHL)
                xInici = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1 / 2, Xmax, Xmin, alçWL)
                xFinal = TransformarXenXprima(Xmin + auxX * dimladX, Xmax, Xmin, alçWL)
                ' Both axes start at the midpoint of the bounding box, (dada1/2, dada2/2), not at
                ' a centroid computed from areas. The red one is horizontal and labelled Y; the
                ' yellow-green one is vertical and labelled Z.
                objGraphics.DrawLine(lapis4, CInt(xInici), CInt(yEixY), CInt(xFinal), CInt(yEixY))

                'Eix Z
                xEixZ = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1 / 2, Xmax, Xmin, alçWL)
                yInici = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + dada2 / 2, Ymax, Ymin, alçHL)
                yFinal = TransformarYenYprima(Ymin + auxY * dimladY, Ymax, Ymin, alçHL)
                objGraphics.DrawLine(lapis5, CInt(xEixZ), CInt(yInici), CInt(xEixZ), CInt(yFinal))

                'Fletxa de l'eix Y
                yFletxa1 = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + dada2 / 2, Ymax, Ymin, alçHL)
                xFletxa1 = TransformarXenXprima(Xmin + auxX * dimladX, Xmax, Xmin, alçWL)
                yFletxa2 = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + dada2 / 2 - 0.01 * auxX, Ymax, Ymin, alçHL)
                xFletxa2 = TransformarXenXprima(Xmin + auxX * dimladX - 0.02 * auxX, Xmax, Xmin, alçWL)
                ' Arrowhead strokes go back 0.02·auxX from the tip and 0.01·auxX to either side.
                ' The Z arrowhead below is built the same way turned vertical, and uses auxX for
                ' its vertical offset as well.
                objGraphics.DrawLine(lapis4, CInt(xFletxa1), CInt(yFletxa1), CInt(xFletxa2), CInt(yFletxa2))

                yFletxa1 = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + dada2 / 2, Ymax, Ymin, alçHL)
                xFletxa1 = TransformarXenXprima(Xmin + auxX * dimladX, Xmax, Xmin, alçWL)
                yFletxa2 = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + dada2 / 2 + 0.01 * auxX, Ymax, Ymin, alçHL)
                xFletxa2 = TransformarXenXprima(Xmin + auxX * dimladX - 0.02 * auxX, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis4, CInt(xFletxa1), CInt(yFletxa1), CInt(xFletxa2), CInt(yFletxa2))

                'Fletxa de l'eix Z
                yFletxa1 = TransformarYenYprima(Ymin + auxY * dimladY, Ymax, Ymin, alçHL)
                xFletxa1 = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1 / 2, Xmax, Xmin, alçWL)
                yFletxa2 = TransformarYenYprima(Ymin + auxY * dimladY - 0.02 * auxX, Ymax, Ymin, alçHL)
                xFletxa2 = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1 / 2 - 0.01 * auxX, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis5, CInt(xFletxa1), CInt(yFletxa1), CInt(xFletxa2), CInt(yFletxa2))

                yFletxa1 = TransformarYenYprima(Ymin + auxY * dimladY, Ymax, Ymin, alçHL)
                xFletxa1 = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1 / 2, Xmax, Xmin, alçWL)
                yFletxa2 = TransformarYenYprima(Ymin + auxY * dimladY - 0.02 * auxX, Ymax, Ymin, alçHL)
                xFletxa2 = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1 / 2 + 0.01 * auxX, Xmax, Xmin, alçWL)
                objGraphics.DrawLine(lapis5, CInt(xFletxa1), CInt(yFletxa1), CInt(xFletxa2), CInt(yFletxa2))

                '\\\\\\\\Les lletres
                Dim fn As Font = New Font(New FontFamily("arial"), 12)
                ' Three fonts with identical settings: fn labels Y, fn2 labels Z, and fn1 all the
                ' dimension values.
                Dim fn2 As Font = New Font(New FontFamily("arial"), 12)
                Dim aBrush As Brush = Brushes.Red
                Dim dimstringx As String = "Y"
                ' DrawString positions text by its top-left corner, so the small offsets of 0.01
                ' to 0.038 of auxX or auxY added to the label positions shift each label beside
                ' its line.
                Dim xTextY As Double = TransformarXenXprima(Xmin + auxX * dimladX + 0.01 * auxX, Xmax, Xmin, alçWL)
                Dim yTextY As Double = TransformarYenYprima(Ymin + auxY * propiinicialy + (auxY * propialçada - dada2) / 2 + dada2 / 2 + 0.015 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstringx, fn, aBrush, CSng(xTextY), CSng(yTextY))

                Dim bBrush As Brush = Brushes.YellowGreen
                Dim dimstringy As String = "Z"
                Dim xTextZ As Double = TransformarXenXprima(Xmin + auxX * propialtura + (auxX * propiamplada - dada1) / 2 + dada1 / 2 - 0.01 * auxX, Xmax, Xmin, alçWL)
                Dim yTextZ As Double = TransformarYenYprima(Ymin + auxY * dimladY + 0.035 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstringy, fn2, bBrush, CSng(xTextZ), CSng(yTextZ))

                Dim fn1 As Font = New Font(New FontFamily("arial"), 12)
                '***Les cotes
                Dim aBrush2 As Brush = Brushes.Gray
                ' Labels show CStr(Val(...)), the number as parsed, so trailing text in a box is
                ' dropped: "12abc" is labelled 12.
                Dim dimstring2 As String = CStr(Val(TextBox2.Text))
                Dim xTextAlçada As Double = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + auxX * 0.1 + 0.01 * auxX, Xmax, Xmin, alçWL)
                ' Halving the top-edge expression, which equals dada2, puts this label near
                ' mid-height, at dada2/2 plus 0.015·auxY.
                Dim yTextAlçada As Double = TransformarYenYprima((Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2) / 2 + 0.015 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstring2, fn1, aBrush2, CSng(xTextAlçada), CSng(yTextAlçada))

                Dim dimstring1 As String = CStr(Val(TextBox1.Text))
                ' The same halving gives dada1/2, so the width label, and the stem label below it,
                ' sit near the middle, nudged left by 0.018·auxX.
                Dim xText As Double = TransformarXenXprima((Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2) / 2 - 0.018 * auxX, Xmax, Xmin, alçWL)
                Dim yText As Double = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) + 0.038 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstring1, fn1, aBrush2, CSng(xText), CSng(yText))

                Dim dimstring5 As String = CStr(Val(TextBox5.Text))
                xText = TransformarXenXprima((Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2) / 2 - 0.018 * auxX, Xmax, Xmin, alçWL)
                yText = TransformarYenYprima(Ymin + auxY * propiinicialy + 0.038 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstring5, fn1, aBrush2, CSng(xText), CSng(yText))

                Dim dimstring3 As String = CStr(Val(TextBox3.Text))
                ' Labels for dada3 and dada4 sit beside the depth dimension, at the middle of the
                ' top band and of the step, each lifted by 0.015·auxY.
                xText = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.019 * auxX, Xmax, Xmin, alçWL)
                yText = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2 - (dada3 / 2 - 0.015 * auxY), Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstring3, fn1, aBrush2, CSng(xText), CSng(yText))

                dimstring3 = CStr(Val(TextBox4.Text))
                xText = TransformarXenXprima(Xmin + (auxX - auxX * proportioX) + 0.019 * auxX, Xmax, Xmin, alçWL)
                yText = TransformarYenYprima(Ymin + (auxY - auxY * proportioY) - (auxY * propialçada - dada2) / 2 - (dada3 + dada4 / 2 - 0.015 * auxY), Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstring3, fn1, aBrush2, CSng(xText), CSng(yText))

                dimstring5 = CStr(Val(TextBox6.Text))
                ' The overhang label goes near the middle of the right-hand overhang, at x =
                ' dada1/2 + dada5/2 + dada6/2 less 0.016·auxX. For example, 100, 10 and 20 give
                ' 65.
                xText = TransformarXenXprima((Xmin + (auxX - auxX * proportioX) - (auxX * propiamplada - dada1) / 2) / 2 + (dada5 / 2 + dada6 / 2) - 0.016 * auxX, Xmax, Xmin, alçWL)
                yText = TransformarYenYprima(Ymin + auxY * propiinicialy + 0.038 * auxY, Ymax, Ymin, alçHL)
                objGraphics.DrawString(dimstring5, fn1, aBrush2, CSng(xText), CSng(yText))

            End If

        End If
    End Sub

    ''' <summary>
    ''' Linear map taking Xmin to 0 and Xmax to Base: a·X + b equals Base·(X - Xmin)/(Xmax - Xmin).
    ''' With Xmin -163.27, Xmax 448.97 and Base 600, x = 0 maps to 160.0 pixels and x = 200 to
    ''' 356.0. Callers always pass a window of positive width, so the divisor is non-zero.
    ''' </summary>
    Public Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        'Funció que serveix per a obtenir qualsevol X en el formulari a partir de Xprima, i a la inversa
        Dim a As Double = Base / (Xmax - Xmin)
        Dim b As Double = -(Base / (Xmax - Xmin)) * Xmin
        Return (a * X + b)
    End Function
    ''' <summary>
    ''' Maps Ymax to pixel 0 and Ymin to Alçada, flipping the axis so world y grows upward on
    ''' screen. The coefficients simplify to -Alçada/(Ymax - Ymin) and Alçada·Ymax/(Ymax - Ymin).
    ''' Ymax must be non-zero; here it equals 0.595·auxY + dada2/2, which is positive. With Ymin
    ''' -101.55, Ymax 519.57 and Alçada 500, y = 0 gives 418.3 and y = 300 gives 176.8.
    ''' </summary>
    Public Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double
        'Funció que serveix per a obtenir qualsevol Y en el formulari a partir de Yprima, i a la inversa
        Dim a As Double = -Alçada / ((1 - Ymin / Ymax) * Ymax)
        Dim b As Double = Alçada / (1 - Ymin / Ymax)
        Return (a * Y + b)
    End Function

    ''' <summary>
    ''' The boxes and m_Dada fields are left as they are; only the flag tells a caller the section
    ''' was dropped.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Cancelem l'objecte
        'Que es tanqui el formulari o es cancel·li l'objecte
        m_Cancelat = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only Enter redraws; other keys edit the box without touching the picture. The five handlers
    ''' below do the same for the other boxes, so any box can trigger the drawing and its warnings.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            DibuixarTeAmbCartela()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            DibuixarTeAmbCartela()
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            DibuixarTeAmbCartela()
        End If
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            DibuixarTeAmbCartela()
        End If
    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            DibuixarTeAmbCartela()
        End If
    End Sub


    Private Sub TextBox6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            DibuixarTeAmbCartela()
        End If
    End Sub

    Private Sub FrmSecTeCartela_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Carreguem el formulari i ens assegurem que ja s'ha obert per que es puguin fer els dibuixos
        m_Carregat = True
        If m_EstemEditantTeCartela = True Then TextBox7.ReadOnly = True 'Això és absolutament necessari per a poder editar
        ' Show is called inside Load, so the form is visible when the first drawing runs. That
        ' call has m_Pintant False, so it also creates the first FrmAvis3 instance and may open a
        ' warning for values already in the boxes.
        Me.Show()
        DibuixarTeAmbCartela()
    End Sub

    ''' <summary>
    ''' On Mono the drawing made in Load is wiped when the form is first painted, and nothing else
    ''' repaints it, so every Paint draws the section again, without warnings.
    ''' </summary>
    Private Sub FrmSecTeCartela_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The flag brackets one synchronous call, so only warnings raised by this repaint are
        ' suppressed. The handler ignores e.Graphics and draws through CreateGraphics like every
        ' other caller.
        m_Pintant = True
        DibuixarTeAmbCartela()
        m_Pintant = False
    End Sub

    ''' <summary>
    ''' Accepts only when every box is non-zero, the values in the boxes pass the same rules as the
    ''' drawing, and a name is present. Each failure shows its own warning modally and keeps the
    ''' form open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Acceptem la secció
        'Comprovem el text actual, encara que no s'hagi premut Enter
        m_Dada1 = Val(TextBox1.Text)
        ' A caller reading m_Dada1 to m_Dada6 after acceptance gets exactly the values that passed
        ' the checks below.
        m_Dada2 = Val(TextBox2.Text)
        m_Dada3 = Val(TextBox3.Text)
        m_Dada4 = Val(TextBox4.Text)
        m_Dada5 = Val(TextBox5.Text)
        m_Dada6 = Val(TextBox6.Text)

        ' The checks run in the same order as in DibuixarTeAmbCartela, with the name checked last.
        ' The first failure decides which warning opens, and every warning here is modal.
        If Val(TextBox1.Text) = 0 Or Val(TextBox2.Text) = 0 Or Val(TextBox3.Text) = 0 _
            Or Val(TextBox4.Text) = 0 Or Val(TextBox5.Text) = 0 Or Val(TextBox6.Text) = 0 Then
            'quan falta alguna dada
            FrmAvisDades = New FrmAvisDades
            ' Shown modally. Closing it runs its FormClosing correction, and the warning then
            ' disposes itself, which runs the Disposed redraw.
            FrmAvisDades.ShowDialog()
        ElseIf m_Dada1 < 10 Or m_Dada2 < 10 Or m_Dada3 < 2 Or m_Dada4 < 2 Or m_Dada5 < 2 Or m_Dada6 < 2 Then
            'Si les mides es tan petites que no es pot fer la secció
            FrmAvis3 = New FrmAvis3
            ' Closing this modal warning runs FrmAvis3_FormClosing, which corrects one box from
            ' the current text, so another Accept click may meet the next failing rule.
            FrmAvis3.ShowDialog()
        ElseIf m_Dada2 < m_Dada3 + m_Dada4 Then
            'Si l'alçada és més petita que la suma dels espessors
            FrmAvis3 = New FrmAvis3
            FrmAvis3.ShowDialog()
        ElseIf m_Dada1 < (m_Dada5 + 2 * m_Dada6) Then
            'Si l'amplada és més petita que l'ànima més els vols
            FrmAvis3 = New FrmAvis3
            FrmAvis3.ShowDialog()
        ElseIf TextBox7.Text = Nothing Then
            'Si no s'ha introduit un nom per al perfil
            FrmAvisNom = New FrmAvisNom
            ' In Visual Basic, comparing a String with = Nothing is also true for an empty string,
            ' so a blank name box reaches this warning; a name made of spaces does not.
            FrmAvisNom.ShowDialog()
        Else
            ' The only path that sets m_EsAcceptat. Close then ends the form with m_Dada1 to
            ' m_Dada6 holding the checked values.
            m_EsAcceptat = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs when an FrmAvis3 still wired to this form is disposed, after its FormClosing
    ''' correction, so the redraw sees the corrected box.
    ''' </summary>
    Private Sub FrmAvis3_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvis3.Disposed
        'Intentarà dibuixar la secció
        DibuixarTeAmbCartela()
    End Sub
    ''' <summary>
    ''' Corrects only the first failing rule per closing, in the same order as the checks: minimum
    ''' sizes box by box, then height, then width. Boxes holding zero also count as below the
    ''' minimum here.
    ''' </summary>
    Private Sub FrmAvis3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvis3.FormClosing
        'Carreguem els valors per defecte
        Dim dada1 As Double = Val(TextBox1.Text)
        Dim dada2 As Double = Val(TextBox2.Text)
        Dim dada3 As Double = Val(TextBox3.Text)
        Dim dada4 As Double = Val(TextBox4.Text)
        Dim dada5 As Double = Val(TextBox5.Text)
        Dim dada6 As Double = Val(TextBox6.Text)
        Dim dada7 As Double

        If dada1 < 10 Then
            'Si les dades no són correctes, les arreglem
            dada7 = 10
            TextBox1.Text = dada7
        ElseIf dada2 < 10 Then
            dada7 = 10
            TextBox2.Text = dada7
        ElseIf dada3 < 2 Then
            dada7 = 2
            TextBox3.Text = dada7
        ElseIf dada4 < 2 Then
            dada7 = 2
            TextBox4.Text = dada7
        ElseIf dada5 < 2 Then
            dada7 = 2
            TextBox5.Text = dada7
        ElseIf dada6 < 2 Then
            dada7 = 2
            TextBox6.Text = dada7
        ElseIf dada2 < dada3 + dada4 Then
            dada7 = dada3 + dada4
            ' Invariant culture writes a period as decimal separator, the only one Val reads, so a
            ' fractional sum such as 2.5 + 3 reads back as 5.5. The fixed values 10 and 2 above
            ' contain no separator.
            TextBox2.Text = dada7.ToString(CultureInfo.InvariantCulture)
        ElseIf dada1 < dada5 + 2 * dada6 Then
            ' Width is raised to the stem plus both overhangs; stem 4 and overhang 5 give 14.
            dada7 = dada5 + 2 * dada6
            TextBox1.Text = dada7.ToString(CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' While any box is still zero, this redraw draws nothing and opens nothing, since the zero
    ''' branch of DibuixarTeAmbCartela is empty.
    ''' </summary>
    Private Sub FrmAvisDades_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisDades.Disposed
        'Intentarà dibuixar la secció
        DibuixarTeAmbCartela()

    End Sub

    ''' <summary>
    ''' Fills one empty box per closing: width first when it can be derived, otherwise the first
    ''' empty box from height to overhang. With every box empty, successive closings set height to
    ''' 10, the two depths and the stem to 2, then width to 2 (stem 2 plus empty overhang 0), then
    ''' the overhang to 2. A width of 2 then fails the minimum on the next Accept.
    ''' </summary>
    Private Sub FrmAvisDades_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvisDades.FormClosing
        'Carreguem els valors per defecte
        Dim dada1 As Double
        Dim dada2 As Double
        Dim dada3 As Double
        Dim dada4 As Double
        Dim dada5 As Double
        Dim dada6 As Double
        If Val(TextBox1.Text) = 0 And Val(TextBox5.Text) + 2 * Val(TextBox6.Text) <> 0 Then 'SI NO EXISTEIX
            ' Width defaults to web plus two haunch steps as the boxes read now, which is the
            ' smallest width the width rule accepts; for example, 5 and 5 give 15. While those
            ' boxes are also empty it waits, and the boxes below get their defaults first.
            dada1 = Val(TextBox5.Text) + 2 * Val(TextBox6.Text)
            TextBox1.Text = dada1.ToString(CultureInfo.InvariantCulture)
        ElseIf Val(TextBox2.Text) = 0 Then 'SI NO EXISTEIX
            dada2 = 10
            TextBox2.Text = dada2
        ElseIf Val(TextBox3.Text) = 0 Then
            dada3 = 2
            TextBox3.Text = dada3
        ElseIf Val(TextBox4.Text) = 0 Then 'SI NO EXISTEIX
            dada4 = 2
            TextBox4.Text = dada4
        ElseIf Val(TextBox5.Text) = 0 Then 'SI NO EXISTEIX
            dada5 = 2
            TextBox5.Text = dada5
        ElseIf Val(TextBox6.Text) = 0 Then 'SI NO EXISTEIX
            dada6 = 2
            TextBox6.Text = dada6
        End If
    End Sub

    Private Sub FrmAvisEditar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisEditar.Disposed
        'Intentarà dibuixar la secció
        DibuixarTeAmbCartela()
    End Sub
    ''' <summary>
    ''' Redraws once the name warning is disposed; with valid boxes this simply repaints the
    ''' section.
    ''' </summary>
    Private Sub FrmAvisNom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisNom.Disposed
        'Intentarà dibuixar la secció
        DibuixarTeAmbCartela()
    End Sub

End Class
