Public Class FrmSecCircular

    'Aquest formulari dibuixa les dimensions de la secció geomètrica Circular

    Public m_Dada1 As Double 'Diàmetre de la secció circular

    Public m_EsAcceptat As Boolean = False
    Public m_Carregat As Boolean = False
    Public m_Cancelat As Boolean = False
    Public m_EstemEditantCircular As Boolean = False
    Private m_Pintant As Boolean = False 'Cert mentre el Paint redibuixa: llavors no s'obre cap avís

    Private WithEvents FrmAvisDades As FrmAvisDades 'Les dades de la Dxf son Zero
    Private WithEvents FrmAvis5 As FrmAvis5 'Les dimensions son menors de 5mm
    Private WithEvents FrmAvisNom As FrmAvisNom 'Cas en que no s'entra cap nom de la secció
    Private WithEvents FrmAvisEditar As FrmAvisEditar 'La secció que es vol editar no és de la classe correcta

    Public Sub DibuixarCercle()

        Dim Gr As Graphics = Me.CreateGraphics 'Pintem les fletxes sobre l'objecte Graphics del Form

        ' A new instance is assigned on every call, even when it is not shown. Because the field
        ' is WithEvents, only the latest instance's FormClosing and Disposed reach this form.
        If Not m_Pintant Then FrmAvis5 = New FrmAvis5 'El Form d'Avis per deixar un missatge a pantalla

        Dim Xmax As Double 'Amplada en pixels del form
        Dim Ymax As Double 'Alçada en pixels del form
        Dim Diametre As Double

        'Primer de tot verificarem que es disposa de dades correctes

        If Val(TextBox1.Text) = 0 Then Exit Sub
        ' Val reads only the leading number, with a dot as decimal separator whatever the culture:
        ' "30cm" gives 30, "2,5" gives 2, and text starting with a letter gives 0, which draws
        ' nothing.
        m_Dada1 = Val(TextBox1.Text)
        ' Negative entries also land here. The alert does not block. When it closes,
        ' FrmAvis5_FormClosing replaces any value under 5 with 10, and then FrmAvis5_Disposed
        ' redraws, in that order.
        If m_Dada1 < 5 Then
            If m_Pintant Then Exit Sub
            FrmAvis5.Dada1 = Val(TextBox1.Text)
            FrmAvis5.Show()
            Exit Sub
        End If

        Diametre = m_Dada1

        'Tota la figura s'escalara sobre aquestes variables que fan de zoom
        Dim Zoom As Double 'Zoom horitzontal
        Dim ZoomVertical As Double

        'Dibuixem la Figura, Creem els llapis que faran de marcadors de les etiquetes
        Dim MyPenCercleBorde As Pen
        Dim MyPenLinia1 As Pen
        Dim MyPenLlapis1 As Pen
        Dim MyPenLlapis2 As Pen

        Dim Marge_Horizontal_Esquerre As Double
        Dim Marge_Horizontal_Dreta As Double
        Dim Marge_Vertical_Superior As Double
        Dim Marge_Vertical_Inferior As Double

        Dim MarcJ1 As Double
        Dim MarcD5Y As Double

        Dim Dada1Material As Double
        Dim Dada1Pixels As Double
        Dim Dada2Material As Double
        Dim Dada2Pixels As Double

        ' Me.Size is the outer size, border and title bar included, while Gr draws in the client
        ' area, so the fractions below are of the outer size.
        Dim A As Size = Me.Size 'Xmax i Ymax les dimensions físiques en píxels
        Xmax = A.Width
        Ymax = A.Height
        Marge_Vertical_Superior = 0.1
        Marge_Horizontal_Esquerre = 0.1
        Marge_Horizontal_Dreta = 0.7
        Marge_Vertical_Inferior = 0.7

        MarcD5Y = 0.7
        MarcJ1 = 0.7
        MyPenCercleBorde = New Pen(Color.White)
        MyPenCercleBorde.Width = 2

        MyPenLinia1 = New Pen(Color.Gray)
        MyPenLinia1.Width = 1

        Gr.Clear(Color.Black)

        '-----------PRIMER PAS-----------------------------------------------------------------
        'Proporcions del dibuix dins de l'objecte Form

        Dim EtiquetaD As Double
        EtiquetaD = 1 - Marge_Vertical_Superior - Marge_Vertical_Inferior
        Dim EtiquetaJ As Double
        EtiquetaJ = 1 - Marge_Horizontal_Esquerre - Marge_Horizontal_Dreta

        '---------------------------------------------------------------------------------------------------------------------------
        'SegonPas----------------------------------------------------------------------------------------------------------------------

        Dada1Material = Diametre
        Dada2Material = Diametre

        Dada2Pixels = Dada2Material / MarcD5Y
        Dada1Pixels = Dada1Material / MarcJ1
        ' Zoom and ZoomVertical both come to Diametre / 0.49 (0.7 times 0.7), so they are always
        ' equal. The code mixes them freely, e.g. 0.005 * ZoomVertical in an X coordinate.
        ' Changing MarcJ1, MarcD5Y or one of the 0.7 margins alone makes them differ and shifts
        ' every such offset. Example: Diametre 30 gives Zoom about 61.22.
        Zoom = Dada1Pixels / Marge_Horizontal_Dreta
        ZoomVertical = Dada2Pixels / Marge_Vertical_Inferior

        '---------------------------------------------------------------------------------------------------------------------------------
        'Tercer Pas-----------------------------------------------------------------------------------------------------------------------
        'Limits del sistema de coordenades

        Dim AnguleX As Double
        ' Every world coordinate is a multiple of Diametre, so after the transforms each mark
        ' lands at a fixed fraction of the form size whatever the diameter; only the printed
        ' number changes. With Diametre 30, AnguleX is about -12.55 and LimitHorizontal1 about
        ' 48.67, a window exactly Zoom wide.
        AnguleX = (-Marge_Horizontal_Esquerre * Zoom) - (((Zoom * Marge_Horizontal_Dreta) - Dada1Material) / 2)
        Dim AnguleY As Double
        AnguleY = -(Marge_Vertical_Superior * ZoomVertical) - (((ZoomVertical * Marge_Vertical_Inferior) - Dada2Material) / 2)
        Dim LimitHorizontal1 As Double
        LimitHorizontal1 = AnguleX + Zoom
        Dim LimitVertical1 As Double
        LimitVertical1 = AnguleY + ZoomVertical

        '--------------------------------------------------------------------------------------------------------------------------------------

        '4 Pas-----------------------------------------------------------------------------------------------------------------------------
        'Dibuixem el cercle corresponent al Perimetre de la secció

        ' El perímetre de la peça
        Gr.DrawEllipse(MyPenCercleBorde, CInt((Size.Width / 2) - 180), CInt((Size.Height / 2) - 118), 300, 300)

        'Ara omplirem el cercle

        Dim ColorMesclaSec As Color
        ColorMesclaSec = System.Drawing.Color.FromArgb(110, 100, 100, 100)

        Dim SolidBrush1 As New SolidBrush(ColorMesclaSec)

        Dim Gr2 As Graphics = Me.CreateGraphics
        ' The circle, outline and fill, is a fixed 300 pixels placed from the form size, not
        ' through the transforms, so it does not scale with the diameter. Its centre is at (W/2 -
        ' 30, H/2 + 32), while the axes start at 0.45 W, 0.55 H.
        Gr2.FillEllipse(SolidBrush1, CInt((Size.Width / 2) - 180), CInt((Size.Height / 2) - 118), 300, 300)

        '---------------------------------------------------------------------------------------------------------------------------

        '5 Pas-------------------------------------------------------------------------------------------------------------------
        'Linia de dalt de la Dimensio Diàmetre

        Dim GrYDasalt As Double
        GrYDasalt = TransformarYenYprima(AnguleY + (ZoomVertical - ZoomVertical * EtiquetaD), LimitVertical1, AnguleY, Ymax)

        Dim GrXDabaltEsquerra1a As Double
        Dim GrXDabaltEsquerra1b As Double
        ' The dimension line runs from 0.2 W to 0.705 W at 0.2 H, all fractions of the form size,
        ' while the circle is fixed in pixels. Resizing the form or the circle moves the marks off
        ' the circle's edges.
        GrXDabaltEsquerra1a = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 - 0.005 * ZoomVertical, LimitHorizontal1, AnguleX, Xmax)
        GrXDabaltEsquerra1b = TransformarXenXprima(AnguleX + (Zoom - Zoom * EtiquetaJ) - (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + 0.01 * ZoomVertical, LimitHorizontal1, AnguleX, Xmax)
        Gr.DrawLine(MyPenLinia1, CInt(GrXDabaltEsquerra1a), CInt(GrYDasalt), CInt(GrXDabaltEsquerra1b), CInt(GrYDasalt)) 'Linia de dalt de la Dimensio Seccio Circular Diàmetre

        ' 6 Pas---------------------------------------------------------------------------------------------------------------------
        'Verticals extremes, paret esquerra
        Dim GrYDabaix1 As Double
        Dim GrYDabaix2 As Double

        Dim GrXDabaltEsquerra2 As Double
        ' The ticks sit at 0.21 W here and 0.695 W below, each spanning 0.19 H to 0.21 H.
        GrXDabaltEsquerra2 = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + 0.005 * ZoomVertical, LimitHorizontal1, AnguleX, Xmax)
        GrYDabaix1 = TransformarYenYprima(AnguleY + (ZoomVertical - ZoomVertical * EtiquetaD) - 0.01 * ZoomVertical, LimitVertical1, AnguleY, Ymax)
        GrYDabaix2 = TransformarYenYprima(AnguleY + (ZoomVertical - ZoomVertical * EtiquetaD) + 0.01 * ZoomVertical, LimitVertical1, AnguleY, Ymax)
        Gr.DrawLine(MyPenLinia1, CInt(GrXDabaltEsquerra2), CInt(GrYDabaix1), CInt(GrXDabaltEsquerra2), CInt(GrYDabaix2)) 'Part esquerra de la Dimensio Seccio Circular

        '7 Pas------------------------------------------------------------------------------------------------------------------------
        'paret dreta

        Dim GrXDabaltEsquerra3 As Double
        GrXDabaltEsquerra3 = TransformarXenXprima(AnguleX + (Zoom - Zoom * EtiquetaJ) - (Zoom * Marge_Horizontal_Dreta - Diametre) / 2, LimitHorizontal1, AnguleX, Xmax)
        GrYDabaix1 = TransformarYenYprima(AnguleY + (ZoomVertical - ZoomVertical * EtiquetaD) - 0.01 * ZoomVertical, LimitVertical1, AnguleY, Ymax)
        GrYDabaix2 = TransformarYenYprima(AnguleY + (ZoomVertical - ZoomVertical * EtiquetaD) + 0.01 * ZoomVertical, LimitVertical1, AnguleY, Ymax)
        Gr.DrawLine(MyPenLinia1, CInt(GrXDabaltEsquerra3), CInt(GrYDabaix1), CInt(GrXDabaltEsquerra3), CInt(GrYDabaix2)) 'Part dreta de la Dimensio Seccio Circular

        MyPenLlapis1 = New Pen(Color.Red)
        MyPenLlapis1.Width = 1

        MyPenLlapis2 = New Pen(Color.YellowGreen)
        MyPenLlapis2.Width = 1

        '8 Pas--------------------------------------------------------------------------------------------------------------------------
        'Eix Y des del centre de la Seccio Circular
        Dim GrYDalt1 As Double
        Dim GrYDalt11 As Double
        Dim GrYDalt12 As Double
        Dim GrXEsquerra1 As Double
        Dim GrXDreta1 As Double
        Dim EtiquetaY As Double
        Dim EtiquetaZ As Double

        EtiquetaY = 0.75
        EtiquetaZ = 0.75

        ' The section centre is at 0.45 W, 0.55 H. The Y axis runs right from it to EtiquetaY,
        ' 0.75 W; the Z axis runs up to EtiquetaZ, 0.25 H.
        GrYDalt1 = TransformarYenYprima(AnguleY + ZoomVertical * Marge_Vertical_Superior + (ZoomVertical * Marge_Vertical_Inferior - Diametre) / 2 + Diametre / 2, LimitVertical1, AnguleY, Ymax)
        GrXEsquerra1 = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + Diametre / 2, LimitHorizontal1, AnguleX, Xmax)
        GrXDreta1 = TransformarXenXprima(AnguleX + Zoom * EtiquetaY, LimitHorizontal1, AnguleX, Xmax)
        Gr.DrawLine(MyPenLlapis1, CInt(GrXEsquerra1), CInt(GrYDalt1), CInt(GrXDreta1), CInt(GrYDalt1))

        '9 Pas-----------------------------------------------------------------------------------------------------------------------
        'Eix Z des del centre de la Seccio Circular
        Dim GrX As Double

        GrX = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + Diametre / 2, LimitHorizontal1, AnguleX, Xmax)
        GrYDalt11 = TransformarYenYprima(AnguleY + ZoomVertical * Marge_Vertical_Superior + (ZoomVertical * Marge_Vertical_Inferior - Diametre) / 2 + Diametre / 2, LimitVertical1, AnguleY, Ymax)
        GrYDalt12 = TransformarYenYprima(AnguleY + ZoomVertical * EtiquetaZ, LimitVertical1, AnguleY, Ymax)
        Gr.DrawLine(MyPenLlapis2, CInt(GrX), CInt(GrYDalt11), CInt(GrX), CInt(GrYDalt12))

        '10 Pas----------------------------------------------------------------------------------------------------------------------
        'Puntes de fletxa dels eixos

        Dim GrY11 As Double
        Dim GrY12 As Double
        Dim GrX11 As Double
        Dim GrX12 As Double

        'Fletxa de l'eix Y, part inferior
        GrY11 = TransformarYenYprima(AnguleY + ZoomVertical * Marge_Vertical_Superior + (ZoomVertical * Marge_Vertical_Inferior - Diametre) / 2 + Diametre / 2, LimitVertical1, AnguleY, Ymax)
        GrX11 = TransformarXenXprima(AnguleX + Zoom * EtiquetaY, LimitHorizontal1, AnguleX, Xmax)
        GrY12 = TransformarYenYprima(AnguleY + ZoomVertical * Marge_Vertical_Superior + (ZoomVertical * Marge_Vertical_Inferior - Diametre) / 2 + Diametre / 2 - 0.01 * Zoom, LimitVertical1, AnguleY, Ymax)
        ' The barbs start 0.02 * Zoom back from the tip (0.73 W) and 0.01 * Zoom to each side. The
        ' Z arrow uses the same sizes turned upward.
        GrX12 = TransformarXenXprima(AnguleX + Zoom * EtiquetaY - 0.02 * Zoom, LimitHorizontal1, AnguleX, Xmax)
        Gr.DrawLine(MyPenLlapis1, CInt(GrX11), CInt(GrY11), CInt(GrX12), CInt(GrY12))

        'Fletxa de l'eix Y, part superior
        GrY11 = TransformarYenYprima(AnguleY + ZoomVertical * Marge_Vertical_Superior + (ZoomVertical * Marge_Vertical_Inferior - Diametre) / 2 + Diametre / 2, LimitVertical1, AnguleY, Ymax)
        GrX11 = TransformarXenXprima(AnguleX + Zoom * EtiquetaY, LimitHorizontal1, AnguleX, Xmax)
        GrY12 = TransformarYenYprima(AnguleY + ZoomVertical * Marge_Vertical_Superior + (ZoomVertical * Marge_Vertical_Inferior - Diametre) / 2 + Diametre / 2 + 0.01 * Zoom, LimitVertical1, AnguleY, Ymax)
        GrX12 = TransformarXenXprima(AnguleX + Zoom * EtiquetaY - 0.02 * Zoom, LimitHorizontal1, AnguleX, Xmax)
        Gr.DrawLine(MyPenLlapis1, CInt(GrX11), CInt(GrY11), CInt(GrX12), CInt(GrY12))

        'Fletxa de l'eix Z, part esquerra
        GrY11 = TransformarYenYprima(AnguleY + ZoomVertical * EtiquetaZ, LimitVertical1, AnguleY, Ymax)
        GrX11 = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + Diametre / 2, LimitHorizontal1, AnguleX, Xmax)
        GrY12 = TransformarYenYprima(AnguleY + ZoomVertical * EtiquetaZ - 0.02 * Zoom, LimitVertical1, AnguleY, Ymax)
        GrX12 = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + Diametre / 2 - 0.01 * Zoom, LimitHorizontal1, AnguleX, Xmax)
        Gr.DrawLine(MyPenLlapis2, CInt(GrX11), CInt(GrY11), CInt(GrX12), CInt(GrY12))

        'Fletxa de l'eix Z, part dreta
        GrY11 = TransformarYenYprima(AnguleY + ZoomVertical * EtiquetaZ, LimitVertical1, AnguleY, Ymax)
        GrX11 = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + Diametre / 2, LimitHorizontal1, AnguleX, Xmax)
        GrY12 = TransformarYenYprima(AnguleY + ZoomVertical * EtiquetaZ - 0.02 * Zoom, LimitVertical1, AnguleY, Ymax)
        GrX12 = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + Diametre / 2 + 0.01 * Zoom, LimitHorizontal1, AnguleX, Xmax)
        Gr.DrawLine(MyPenLlapis2, CInt(GrX11), CInt(GrY11), CInt(GrX12), CInt(GrY12))

        'Posem la lletra de Y
        Dim FontJ1 As Font
        Dim FontJ2 As Font
        Dim BrushTinteroD5 As Brush
        Dim Texto_J5 As String
        Dim GrX_J5 As Double
        Dim GrY_J5 As Double

        FontJ1 = New Font(New FontFamily("arial"), 12) 'Tots els fonts seran 12 de tamany
        FontJ2 = New Font(New FontFamily("arial"), 12)
        BrushTinteroD5 = Brushes.Red
        Texto_J5 = "Y"
        GrX_J5 = TransformarXenXprima(AnguleX + Zoom * EtiquetaY + 0.01 * Zoom, LimitHorizontal1, AnguleX, Xmax)
        GrY_J5 = TransformarYenYprima(AnguleY + ZoomVertical * Marge_Vertical_Superior + (ZoomVertical * Marge_Vertical_Inferior - Diametre) / 2 + Diametre / 2 + 0.015 * ZoomVertical, LimitVertical1, AnguleY, Ymax)
        Gr.DrawString(Texto_J5, FontJ1, BrushTinteroD5, CSng(GrX_J5), CSng(GrY_J5))

        'Posem la lletra de Z
        Dim BrushTinteroD6 As Brush
        Dim Texto_J6 As String
        Dim GrX_J6 As Double
        Dim GrY_J6 As Double

        BrushTinteroD6 = Brushes.YellowGreen
        Texto_J6 = "Z"
        GrX_J6 = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + Diametre / 2 - 0.01 * Zoom, LimitHorizontal1, AnguleX, Xmax)
        GrY_J6 = TransformarYenYprima(AnguleY + ZoomVertical * EtiquetaZ + 0.035 * ZoomVertical, LimitVertical1, AnguleY, Ymax)
        Gr.DrawString(Texto_J6, FontJ2, BrushTinteroD6, CSng(GrX_J6), CSng(GrY_J6))

        '11 Pas-----------------------------------------------------------------------------------------------------------------------
        'Posem el valor del diàmetre sobre l'acotació
        FontJ1 = New Font(New FontFamily("arial"), 12)
        Dim BrushTintero1 As Brush
        BrushTintero1 = Brushes.Gray

        Dim Texto_J As String
        ' The label shows Val's result, not the raw text, formatted by CStr in the current
        ' culture, so "7.5" may appear as "7,5".
        Texto_J = CStr(Val(TextBox1.Text))
        Dim GrX_J As Double
        ' The text's top-left corner is at about 0.425 W, 0.15 H, just above the dimension line at
        ' 0.2 H.
        GrX_J = TransformarXenXprima(AnguleX + Zoom * Marge_Horizontal_Esquerre + (Zoom * Marge_Horizontal_Dreta - Diametre) / 2 + 0.22 * ZoomVertical, LimitHorizontal1, AnguleX, Xmax)
        Dim GrY_J As Double
        GrY_J = TransformarYenYprima(AnguleY + (ZoomVertical - ZoomVertical * EtiquetaD) + 0.05 * ZoomVertical, LimitVertical1, AnguleY, Ymax)
        Gr.DrawString(Texto_J, FontJ1, BrushTintero1, CSng(GrX_J), CSng(GrY_J))

    End Sub


    ''' <summary>
    ''' A linear map with Xmin at 0 and Xmax at Base. It needs Xmax &lt;&gt; Xmin; otherwise the
    ''' result is infinite or NaN and the CInt calls that follow throw OverflowException.
    ''' </summary>
    Public Function TransformarXenXprima(ByVal X As Double, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Base As Double) As Double
        'La funcio TransformarXenXprima(X) a partir del sistema de coordenades de l'objecte Form
        'basado en la relación Fórmula X'=(Base/(Xmax-Xmin))*X+(-((Base/(Xmax-Xmin))*Xmin)
        TransformarXenXprima = ((Base / (Xmax - Xmin)) * X) + (-((Base / (Xmax - Xmin)) * Xmin))
    End Function

    ''' <summary>
    ''' This simplifies to Y' = Alçada * (Ymax - Y) / (Ymax - Ymin). Ymax maps to 0 and Ymin to
    ''' Alçada, flipping the axis so world Y grows upward. It needs Ymax &lt;&gt; 0 and Ymax
    ''' &lt;&gt; Ymin; LimitVertical1 is 0.55 * ZoomVertical + Diametre / 2, which is positive for
    ''' any positive diameter.
    ''' </summary>
    Public Function TransformarYenYprima(ByVal Y As Double, ByVal Ymax As Double, ByVal Ymin As Double, ByVal Alçada As Double) As Double
        'La funcio TransformarYenYprima(Y) a partir del sistema de coordenades de l'objecte Form
        'basado en la relación Fórmula Y'=(-Alçada/((1-(Ymin/Ymax))*Ymax))*Y+(Alçada/(1-(Ymin/Ymax)))
        TransformarYenYprima = ((-Alçada / ((1 - (Ymin / Ymax)) * Ymax)) * Y) + ((Alçada / (1 - (Ymin / Ymax))))
    End Function

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Only Enter redraws; editing the diameter alone does not.
        If e.KeyChar = Chr(13) Then
            DibuixarCercle()
        End If
    End Sub

    Private Sub FrmSecCircular_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_Carregat = True
        ' Callers must set m_EstemEditantCircular before the form loads; it is read only here, and
        ' when set the name cannot be changed.
        If m_EstemEditantCircular Then TextBox2.ReadOnly = True
        ' Load runs before the form is visible, and drawing done through CreateGraphics on a
        ' hidden form is not kept, so the form is shown first.
        Me.Show()
        DibuixarCercle()
    End Sub

    ''' <summary>
    ''' On Mono the drawing made in Load is wiped when the form is first painted, and nothing else
    ''' repaints it, so every Paint draws the section again, without warnings.
    ''' </summary>
    Private Sub FrmSecCircular_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        m_Pintant = True
        DibuixarCercle()
        m_Pintant = False
    End Sub

    ''' <summary>
    ''' Closing with the title bar's close box sets neither m_Cancelat nor m_EsAcceptat.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        m_Cancelat = True
        Me.Close()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Val(TextBox1.Text) = 0 Then
            FrmAvisDades = New FrmAvisDades
            FrmAvisDades.ShowDialog()
            Exit Sub
        End If

        'Comprovem el text actual, encara que no s'hagi premut Enter
        m_Dada1 = Val(TextBox1.Text)
        If m_Dada1 < 5 Then
            FrmAvis5 = New FrmAvis5
            FrmAvis5.ShowDialog()
            Exit Sub
        End If

        ' In Visual Basic an empty string equals Nothing, so this rejects both. A name made only
        ' of spaces passes.
        If TextBox2.Text = Nothing Then
            FrmAvisNom = New FrmAvisNom
            FrmAvisNom.ShowDialog()
            Exit Sub
        End If

        m_EsAcceptat = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drawing through CreateGraphics is lost when the form repaints, e.g. after an alert has
    ''' covered it, so each alert's disposal redraws.
    ''' </summary>
    Private Sub FrmAvis5_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvis5.Disposed
        DibuixarCercle()
    End Sub

    ''' <summary>
    ''' Any value below 5, zero and negatives included, becomes 10 before the redraw in
    ''' FrmAvis5_Disposed.
    ''' </summary>
    Private Sub FrmAvis5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvis5.FormClosing

        Dim valor1 As Double
        valor1 = Val(TextBox1.Text)

        If valor1 < 5 Then
            Dim Valor As Double
            Valor = 10
            TextBox1.Text = Valor
        End If
    End Sub

    Private Sub FrmAvisDades_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisDades.Disposed
        DibuixarCercle()
    End Sub

    ''' <summary>
    ''' FormClosing runs before Disposed, so the redraw in FrmAvisDades_Disposed sees 10.
    ''' </summary>
    Private Sub FrmAvisDades_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAvisDades.FormClosing
        If Val(TextBox1.Text) = 0 Then
            Dim Valor As Double
            Valor = 10
            TextBox1.Text = Valor
        End If
    End Sub

    Private Sub FrmAvisEditar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisEditar.Disposed
        DibuixarCercle()
    End Sub

    Private Sub FrmAvisNom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmAvisNom.Disposed
        DibuixarCercle()
    End Sub
End Class
