' Draws node and column symbols directly onto the surface of FrmPrincipal or FrmTendons at a given
' point. Each routine picks the target form, fill colour and pen colour from the module flags
' m_FormulariPrincipalActivat and m_FormulariTendonsActivat. When both flags are set, the
' principal form wins. Each routine then scans the ClasseTrams collection and either fills a
' translucent shape and outlines it, or draws bare lines. All sizes are fractions of
' FrmPrincipal's height, so the symbols scale with that form even when drawn on FrmTendons. Option
' Strict Off lets the Double coordinates narrow implicitly into the Single fields of PointF and
' the DrawLine arguments.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop

Partial Module MdlGrafics

    ''' <summary>
    ''' Draws a triangle whose apex sits at (CoordX, CoordY) and whose base lies r = 0.02 ×
    ''' FrmPrincipal height below it, reaching r to either side. With a 500-pixel-high form r is 10,
    ''' so an apex at (100,200) gives base corners (90,210) and (110,210). The shape is filled
    ''' translucently and then outlined with three lines.
    ''' </summary>
    Public Sub DibuixarNusArticulat(ByVal ClasseTrams As ClasseTram.CColTram, ByVal CoordX As Double, ByVal CoordY As Double)

        ' This first surface is released and replaced once the active form is known; it is kept
        ' only when neither flag is set.
        Dim ParamGrafic As System.Drawing.Graphics = FrmPrincipal.CreateGraphics
        Dim ColorTram As System.Drawing.Color
        Dim NumeroDeTrams As Integer
        Dim SeccioMaxima As Double = 0
        Dim Longitud As Double = 0
        Dim counter As Integer
        Dim ConfiguracioPen As System.Drawing.Pen
        Dim RadiRotula As Double
        Dim AlturaFormulari As Double
        Dim AmplariFormulari As Double
        Dim CoordY1, CoordX1, CoordY2, CoordX2 As Single
        Dim PuntInicial As System.Drawing.PointF
        Dim PuntSuperior As System.Drawing.PointF
        Dim PuntDret As System.Drawing.PointF
        Dim SolidBrush1 As System.Drawing.SolidBrush
        Dim GraphicsPath1 As Drawing2D.GraphicsPath

        Dim Regio As Region

        ' The principal form is tested first, so it takes precedence when both flags are true.
        ' Both branches use RGB 210, 240, 70, but alpha 180 on the principal form against 100 on
        ' the tendon form makes the fill more opaque there.
        If m_FormulariPrincipalActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmPrincipal.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(180, 210, 240, 70)

        ElseIf m_FormulariTendonsActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmTendons.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(100, 210, 240, 70)

        End If

        ' Scans every tram by index from 0 to count - 1, adding up Longitud and keeping the
        ' largest Seccio.K3 divided by 100. With no trams the loop is skipped and both values stay
        ' 0. Each access calls EntrarDinsDelComponentDeLaColeccio again rather than holding the
        ' element.
        NumeroDeTrams = ClasseTrams.ComptarNumeroDeTrams

        SeccioMaxima = 0

        For counter = 0 To NumeroDeTrams - 1
            Longitud = Longitud + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Longitud

            If (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100 > SeccioMaxima Then
                SeccioMaxima = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100
            End If

        Next

        ' The outer size of FrmPrincipal is read whichever form is drawn on, so the symbol scale
        ' always follows that form's height.
        AmplariFormulari = FrmPrincipal.Size.Width
        AlturaFormulari = FrmPrincipal.Size.Height

        ' Black outlines on the principal form, grey on the tendon form, both one pixel wide.
        If m_FormulariPrincipalActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Black)
            ConfiguracioPen.Width = 1
        ElseIf m_FormulariTendonsActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Gray)
            ConfiguracioPen.Width = 1
        End If

        ' Half-width and height of the triangle, as a fraction of the form height.
        RadiRotula = 0.02

        SolidBrush1 = New System.Drawing.SolidBrush(ColorTram)
        GraphicsPath1 = New System.Drawing.Drawing2D.GraphicsPath
        'Creo un triangle de punts

        PuntInicial = New PointF

        PuntSuperior = New PointF

        PuntDret = New PointF

        ' Y grows downward on a GDI+ surface, so adding to CoordY puts both base points below the
        ' apex. PuntSuperior is the right-hand base corner and PuntDret the left-hand one.
        PuntInicial.X = CoordX

        PuntInicial.Y = CoordY

        PuntSuperior.X = CoordX + RadiRotula * AlturaFormulari

        PuntSuperior.Y = CoordY + RadiRotula * AlturaFormulari

        PuntDret.X = CoordX - RadiRotula * AlturaFormulari

        PuntDret.Y = CoordY + RadiRotula * AlturaFormulari

        ' Three joined segments close back on the apex, and the Region built from this path is
        ' what FillRegion paints.
        GraphicsPath1.AddLine(PuntInicial, PuntSuperior)

        GraphicsPath1.AddLine(PuntSuperior, PuntDret)

        GraphicsPath1.AddLine(PuntDret, PuntInicial)

        Regio = New Region(GraphicsPath1)

        ParamGrafic.FillRegion(SolidBrush1, Regio)


        'Dibuixem el triangle de linies

        CoordY1 = CoordY
        ' The outline is drawn after the fill so the opaque lines sit on top of the translucent
        ' interior. The first line runs from the apex to the left base corner, the next from the
        ' apex to the right base corner.
        CoordX1 = CoordX
        CoordY2 = CoordY + RadiRotula * AlturaFormulari
        CoordX2 = CoordX - RadiRotula * AlturaFormulari
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)

        CoordY1 = CoordY
        CoordX1 = CoordX
        CoordY2 = CoordY + RadiRotula * AlturaFormulari
        CoordX2 = CoordX + RadiRotula * AlturaFormulari
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)


        ' Base line along the triangle's lower edge, from CoordX - r to CoordX + r; CoordY1 serves
        ' as the Y of both ends.
        CoordY1 = CoordY + RadiRotula * AlturaFormulari

        CoordX1 = CoordX - RadiRotula * AlturaFormulari

        CoordX2 = CoordX + RadiRotula * AlturaFormulari

        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY1)

        ' Every GDI+ object created here is disposed before returning. The drawing goes straight
        ' to the form surface through CreateGraphics, so it lasts only until the form next
        ' repaints.
        ParamGrafic.Dispose()
        ConfiguracioPen.Dispose()
        SolidBrush1.Dispose()
        GraphicsPath1.Dispose()
        Regio.Dispose()

    End Sub


    ''' <summary>
    ''' Draws a hash-shaped symbol of four unfilled lines around (CoordX, CoordY), with h the height
    ''' of FrmPrincipal. Two horizontal lines sit at CoordY ± 0.01h and two vertical ones at CoordX
    ''' ± 0.01h, each reaching 0.02h to either side of the centre. With h = 600 each pair sits 6
    ''' pixels from the centre and reaches 12 pixels out, so every line overhangs the inner 12-pixel
    ''' square by 6 pixels at both ends.
    ''' </summary>
    Public Sub DibuixarNusEncastat(ByVal ClasseTrams As ClasseTram.CColTram, ByVal CoordX As Double, ByVal CoordY As Double)

        Dim ParamGrafic As System.Drawing.Graphics
        Dim ColorTram As System.Drawing.Color
        Dim NumeroDeTrams As Integer
        Dim SeccioMaxima As Double = 0
        Dim Longitud As Double = 0
        Dim counter As Integer
        Dim ConfiguracioPen As System.Drawing.Pen
        Dim RadiRotula As Double
        Dim AlturaFormulari As Double
        Dim AmplariFormulari As Double
        Dim Fixe1, Fixe3, Fixe4 As Single

        ColorTram = System.Drawing.Color.FromArgb(180, 210, 240, 70)

        ' Starts with a FrmTendons surface, which is kept when neither flag is set and otherwise
        ' swapped for the active form's surface, principal form first.
        ParamGrafic = FrmTendons.CreateGraphics

        If m_FormulariPrincipalActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmPrincipal.CreateGraphics

        ElseIf m_FormulariTendonsActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmTendons.CreateGraphics

        End If


        ' Same tram scan as in the triangle routine: total Longitud and the largest K3 / 100, both
        ' 0 for an empty collection.
        NumeroDeTrams = ClasseTrams.ComptarNumeroDeTrams

        SeccioMaxima = 0

        For counter = 0 To NumeroDeTrams - 1
            Longitud = Longitud + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Longitud

            If (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100 > SeccioMaxima Then
                SeccioMaxima = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100
            End If

        Next


        ' Scale taken from FrmPrincipal's height, as in the other routines.
        AmplariFormulari = FrmPrincipal.Size.Width
        AlturaFormulari = FrmPrincipal.Size.Height

        ' Pen colour follows the same precedence as the surface: black on the principal form, grey
        ' on the tendon form.
        If m_FormulariPrincipalActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Black)
            ConfiguracioPen.Width = 1
        ElseIf m_FormulariTendonsActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Gray)
            ConfiguracioPen.Width = 1
        End If

        ' RadiRotula sets how far each line pair sits from the centre and RadiRotula2 how far each
        ' line reaches. The horizontal and vertical lines cross only while RadiRotula2 is at least
        ' RadiRotula.
        RadiRotula = 0.01
        Dim RadiRotula2 As Double = 0.02
        ' Fixe1, Fixe3 and Fixe4 are reused. For the horizontal lines, Fixe1 is the Y and Fixe3
        ' and Fixe4 are the right and left X ends; the upper line at CoordY - r1 comes first.
        Fixe1 = CoordY - RadiRotula * AlturaFormulari
        Fixe3 = CoordX + (RadiRotula2) * AlturaFormulari
        Fixe4 = CoordX - (RadiRotula2) * AlturaFormulari
        ParamGrafic.DrawLine(ConfiguracioPen, Fixe3, Fixe1, Fixe4, Fixe1)

        Fixe1 = CoordY + RadiRotula * AlturaFormulari
        Fixe3 = CoordX + (RadiRotula2) * AlturaFormulari
        Fixe4 = CoordX - (RadiRotula2) * AlturaFormulari

        ParamGrafic.DrawLine(ConfiguracioPen, Fixe3, Fixe1, Fixe4, Fixe1)

        ' For the vertical lines the roles swap: Fixe1 holds an X, and Fixe3 and Fixe4 hold the
        ' lower and upper Y ends. The right line at CoordX + r1 comes first.
        Fixe1 = CoordX + RadiRotula * AlturaFormulari

        Fixe3 = CoordY + (RadiRotula2) * AlturaFormulari
        Fixe4 = CoordY - (RadiRotula2) * AlturaFormulari

        ParamGrafic.DrawLine(ConfiguracioPen, Fixe1, Fixe3, Fixe1, Fixe4)

        ' Left vertical line at CoordX - r1, over the same span.
        Fixe1 = CoordX - RadiRotula * AlturaFormulari

        Fixe3 = CoordY + (RadiRotula2) * AlturaFormulari
        Fixe4 = CoordY - (RadiRotula2) * AlturaFormulari

        ParamGrafic.DrawLine(ConfiguracioPen, Fixe1, Fixe3, Fixe1, Fixe4)

        ' Only the surface and the pen were created in this routine, so only they are disposed.
        ParamGrafic.Dispose()
        ConfiguracioPen.Dispose()

    End Sub


    ''' <summary>
    ''' Draws a column below and to the right of the node, with r = 0.02h and p = 0.06h of
    ''' FrmPrincipal's height. It fills a translucent rectangle from (CoordX, CoordY) to (CoordX +
    ''' r, CoordY + p), then adds two vertical edges and a base line. With h = 500 and a node at
    ''' (100,200), the rectangle spans x 100 to 110 and y 200 to 230, and the base line runs from x
    ''' 90 to 120 at y 230.
    ''' </summary>
    Public Sub DibuixarPilarInferiorNusDret(ByVal ClasseTrams As ClasseTram.CColTram, ByVal CoordX As Double, ByVal CoordY As Double)

        ' Replaced by the active form's surface below; FrmTendons is kept only if neither flag is
        ' set.
        Dim ParamGrafic As System.Drawing.Graphics = FrmTendons.CreateGraphics
        Dim ColorTram As System.Drawing.Color
        Dim NumeroDeTrams As Integer
        Dim SeccioMaxima As Double = 0
        Dim Longitud As Double = 0
        Dim counter As Integer
        Dim ConfiguracioPen As System.Drawing.Pen
        Dim RadiRotula As Double
        Dim AlturaPilar As Double
        Dim AlturaFormulari As Double
        Dim AmplariFormulari As Double
        Dim CoordY1, CoordX1, CoordY2, CoordX2 As Single
        Dim PuntInicial As System.Drawing.PointF
        Dim PuntSuperior1 As System.Drawing.PointF
        Dim PuntSuperior2 As System.Drawing.PointF
        Dim PuntDret As System.Drawing.PointF
        Dim SolidBrush1 As System.Drawing.SolidBrush
        Dim GraphicsPath1 As Drawing2D.GraphicsPath

        Dim Regio As Region

        ' Same form precedence and fill alphas as the triangle routine: 180 on the principal form,
        ' 100 on the tendon form.
        If m_FormulariPrincipalActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmPrincipal.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(180, 210, 240, 70)

        ElseIf m_FormulariTendonsActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmTendons.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(100, 210, 240, 70)

        End If


        ' Totals Longitud and finds the largest K3 / 100 over all trams; an empty collection
        ' leaves both at 0.
        NumeroDeTrams = ClasseTrams.ComptarNumeroDeTrams

        SeccioMaxima = 0

        For counter = 0 To NumeroDeTrams - 1
            Longitud = Longitud + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Longitud

            If (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100 > SeccioMaxima Then
                SeccioMaxima = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100
            End If

        Next


        ' Sizes follow FrmPrincipal's height even when drawing on FrmTendons.
        AmplariFormulari = FrmPrincipal.Size.Width
        AlturaFormulari = FrmPrincipal.Size.Height

        If m_FormulariPrincipalActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Black)
            ConfiguracioPen.Width = 1
        ElseIf m_FormulariTendonsActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Gray)
            ConfiguracioPen.Width = 1
        End If


        ' Column height p and width r as fractions of the form height; p is three times r.
        AlturaPilar = 0.06
        RadiRotula = 0.02

        SolidBrush1 = New System.Drawing.SolidBrush(ColorTram)
        GraphicsPath1 = New System.Drawing.Drawing2D.GraphicsPath

        PuntInicial = New PointF

        PuntSuperior1 = New PointF

        PuntSuperior2 = New PointF

        PuntDret = New PointF

        ' Corners go clockwise on screen starting at the node: the node, right of the node, lower
        ' right, lower left. Positive Y is downward, so the column hangs below CoordY.
        PuntInicial.X = CoordX

        PuntInicial.Y = CoordY

        PuntSuperior1.X = CoordX + RadiRotula * AlturaFormulari

        PuntSuperior1.Y = CoordY

        PuntSuperior2.X = CoordX + RadiRotula * AlturaFormulari

        PuntSuperior2.Y = CoordY + AlturaPilar * AlturaFormulari

        PuntDret.X = CoordX

        PuntDret.Y = CoordY + AlturaPilar * AlturaFormulari

        ' Four segments closing back on the node define the rectangle that FillRegion paints.
        GraphicsPath1.AddLine(PuntInicial, PuntSuperior1)

        GraphicsPath1.AddLine(PuntSuperior1, PuntSuperior2)

        GraphicsPath1.AddLine(PuntSuperior2, PuntDret)

        GraphicsPath1.AddLine(PuntDret, PuntInicial)

        Regio = New Region(GraphicsPath1)

        ParamGrafic.FillRegion(SolidBrush1, Regio)


        'Dibuixem el pilar de linies
        CoordY1 = CoordY + AlturaPilar * AlturaFormulari
        ' The outline is drawn over the fill, starting with the left edge along CoordX from the
        ' bottom up to the node. No top edge is stroked; there the fill alone marks the column.
        CoordX1 = CoordX
        CoordY2 = CoordY
        CoordX2 = CoordX
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)

        ' Right edge at CoordX + r over the same height.
        CoordY1 = CoordY + AlturaPilar * AlturaFormulari
        CoordX1 = CoordX + RadiRotula * AlturaFormulari
        CoordY2 = CoordY
        CoordX2 = CoordX + RadiRotula * AlturaFormulari
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)


        ' Base line at CoordY + p from CoordX - r to CoordX + 2r, overhanging the column by one
        ' width on each side. With r = 10 and CoordX = 100 it runs from 90 to 120.
        CoordY1 = CoordY + AlturaPilar * AlturaFormulari

        CoordX1 = CoordX - RadiRotula * AlturaFormulari

        CoordX2 = CoordX + 2 * (RadiRotula * AlturaFormulari)

        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY1)

        ' All GDI+ objects from this routine are released; the drawing stays only until the next
        ' repaint of the form.
        ParamGrafic.Dispose()
        ConfiguracioPen.Dispose()
        SolidBrush1.Dispose()
        GraphicsPath1.Dispose()
        Regio.Dispose()
    End Sub

    ''' <summary>
    ''' Mirror image of the lower right-hand column. The rectangle lies left of the node, from
    ''' CoordX - r to CoordX, and reaches p below CoordY. The base line runs from CoordX - 2r to
    ''' CoordX + r, again overhanging by r on each side.
    ''' </summary>
    Public Sub DibuixarPilarInferiorNusEsquerra(ByVal ClasseTrams As ClasseTram.CColTram, ByVal CoordX As Double, ByVal CoordY As Double)

        Dim ParamGrafic As System.Drawing.Graphics = FrmTendons.CreateGraphics
        Dim ColorTram As System.Drawing.Color
        Dim NumeroDeTrams As Integer
        Dim SeccioMaxima As Double = 0
        Dim Longitud As Double = 0
        Dim counter As Integer
        Dim ConfiguracioPen As System.Drawing.Pen
        Dim RadiRotula As Double
        Dim AlturaPilar As Double
        Dim AlturaFormulari As Double
        Dim AmplariFormulari As Double
        Dim CoordY1, CoordX1, CoordY2, CoordX2 As Single
        Dim PuntInicial As System.Drawing.PointF
        Dim PuntSuperior1 As System.Drawing.PointF
        Dim PuntSuperior2 As System.Drawing.PointF
        Dim PuntDret As System.Drawing.PointF
        Dim SolidBrush1 As System.Drawing.SolidBrush
        Dim GraphicsPath1 As Drawing2D.GraphicsPath

        Dim Regio As Region

        ' Principal form checked first; its fill alpha is 180, against 100 on the tendon form.
        If m_FormulariPrincipalActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmPrincipal.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(180, 210, 240, 70)

        ElseIf m_FormulariTendonsActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmTendons.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(100, 210, 240, 70)

        End If


        ' Same scan of every tram for total length and largest K3 / 100; no trams leaves both at
        ' 0.
        NumeroDeTrams = ClasseTrams.ComptarNumeroDeTrams

        SeccioMaxima = 0

        For counter = 0 To NumeroDeTrams - 1
            Longitud = Longitud + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Longitud

            If (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100 > SeccioMaxima Then
                SeccioMaxima = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100
            End If

        Next


        AmplariFormulari = FrmPrincipal.Size.Width
        AlturaFormulari = FrmPrincipal.Size.Height

        If m_FormulariPrincipalActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Black)
            ConfiguracioPen.Width = 1
        ElseIf m_FormulariTendonsActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Gray)
            ConfiguracioPen.Width = 1
        End If


        ' Same proportions as the right-hand column: height three times the width.
        AlturaPilar = 0.06
        RadiRotula = 0.02

        SolidBrush1 = New System.Drawing.SolidBrush(ColorTram)
        GraphicsPath1 = New System.Drawing.Drawing2D.GraphicsPath

        PuntInicial = New PointF

        PuntSuperior1 = New PointF

        PuntSuperior2 = New PointF

        PuntDret = New PointF

        ' The corners are the upper left at CoordX - r, the node itself, the lower right at
        ' CoordX, and the lower left at CoordX - r.
        PuntInicial.X = CoordX - RadiRotula * AlturaFormulari

        PuntInicial.Y = CoordY

        PuntSuperior1.X = CoordX

        PuntSuperior1.Y = CoordY

        PuntSuperior2.X = CoordX

        PuntSuperior2.Y = CoordY + AlturaPilar * AlturaFormulari

        PuntDret.X = CoordX - RadiRotula * AlturaFormulari

        PuntDret.Y = CoordY + AlturaPilar * AlturaFormulari

        GraphicsPath1.AddLine(PuntInicial, PuntSuperior1)

        GraphicsPath1.AddLine(PuntSuperior1, PuntSuperior2)

        GraphicsPath1.AddLine(PuntSuperior2, PuntDret)

        GraphicsPath1.AddLine(PuntDret, PuntInicial)

        Regio = New Region(GraphicsPath1)

        ParamGrafic.FillRegion(SolidBrush1, Regio)


        'Dibuixem el pilar de linies
        CoordY1 = CoordY + AlturaPilar * AlturaFormulari
        ' Right edge along CoordX first, then the left edge at CoordX - r; the top edge again
        ' comes only from the fill.
        CoordX1 = CoordX
        CoordY2 = CoordY
        CoordX2 = CoordX
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)

        CoordY1 = CoordY + AlturaPilar * AlturaFormulari
        CoordX1 = CoordX - RadiRotula * AlturaFormulari
        CoordY2 = CoordY
        CoordX2 = CoordX - RadiRotula * AlturaFormulari
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)


        CoordY1 = CoordY + AlturaPilar * AlturaFormulari

        ' With r = 10 and CoordX = 100, the base runs from 80 to 110.
        CoordX1 = CoordX - 2 * (RadiRotula * AlturaFormulari)

        CoordX2 = CoordX + RadiRotula * AlturaFormulari

        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY1)

        ' Releases the surface, pen, brush, path and region created above.
        ParamGrafic.Dispose()
        ConfiguracioPen.Dispose()
        SolidBrush1.Dispose()
        GraphicsPath1.Dispose()
        Regio.Dispose()
    End Sub


    ''' <summary>
    ''' Draws the column above the node instead, since subtracting from Y moves up on screen. The
    ''' rectangle spans CoordX to CoordX + r and rises p from CoordY. With h = 500 and node
    ''' (100,200) it covers x 100 to 110 and y 170 to 200, and a cap line at y 170 runs from 90 to
    ''' 120.
    ''' </summary>
    Public Sub DibuixarPilarSuperiorNusDret(ByVal ClasseTrams As ClasseTram.CColTram, ByVal CoordX As Double, ByVal CoordY As Double)

        Dim ParamGrafic As System.Drawing.Graphics = FrmTendons.CreateGraphics
        Dim ColorTram As System.Drawing.Color
        Dim NumeroDeTrams As Integer
        Dim SeccioMaxima As Double = 0
        Dim Longitud As Double = 0
        Dim counter As Integer
        Dim ConfiguracioPen As System.Drawing.Pen
        Dim RadiRotula As Double
        Dim AlturaPilar As Double
        Dim AlturaFormulari As Double
        Dim AmplariFormulari As Double
        Dim CoordY1, CoordX1, CoordY2, CoordX2 As Single
        Dim PuntInicial As System.Drawing.PointF
        Dim PuntSuperior1 As System.Drawing.PointF
        Dim PuntSuperior2 As System.Drawing.PointF
        Dim PuntDret As System.Drawing.PointF
        Dim SolidBrush1 As System.Drawing.SolidBrush
        Dim GraphicsPath1 As Drawing2D.GraphicsPath

        Dim Regio As Region

        ' Principal form first, with fill alpha 180; tendon form with alpha 100.
        If m_FormulariPrincipalActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmPrincipal.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(180, 210, 240, 70)

        ElseIf m_FormulariTendonsActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmTendons.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(100, 210, 240, 70)

        End If


        ' Scans every tram, totalling Longitud and keeping the largest K3 / 100.
        NumeroDeTrams = ClasseTrams.ComptarNumeroDeTrams

        SeccioMaxima = 0

        For counter = 0 To NumeroDeTrams - 1
            Longitud = Longitud + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Longitud

            If (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100 > SeccioMaxima Then
                SeccioMaxima = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100
            End If

        Next

        AmplariFormulari = FrmPrincipal.Size.Width
        AlturaFormulari = FrmPrincipal.Size.Height

        If m_FormulariPrincipalActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Black)
            ConfiguracioPen.Width = 1
        ElseIf m_FormulariTendonsActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Gray)
            ConfiguracioPen.Width = 1
        End If

        ' Height p is three times the width r, both scaled by the form height.
        AlturaPilar = 0.06
        RadiRotula = 0.02

        SolidBrush1 = New System.Drawing.SolidBrush(ColorTram)
        GraphicsPath1 = New System.Drawing.Drawing2D.GraphicsPath

        PuntInicial = New PointF

        PuntSuperior1 = New PointF

        PuntSuperior2 = New PointF

        PuntDret = New PointF

        ' Corners: the node, straight above it, upper right, then right of the node.
        PuntInicial.X = CoordX

        PuntInicial.Y = CoordY

        PuntSuperior1.X = CoordX

        PuntSuperior1.Y = CoordY - AlturaPilar * AlturaFormulari

        PuntSuperior2.X = CoordX + RadiRotula * AlturaFormulari

        PuntSuperior2.Y = CoordY - AlturaPilar * AlturaFormulari

        PuntDret.X = CoordX + RadiRotula * AlturaFormulari

        PuntDret.Y = CoordY

        GraphicsPath1.AddLine(PuntInicial, PuntSuperior1)

        GraphicsPath1.AddLine(PuntSuperior1, PuntSuperior2)

        GraphicsPath1.AddLine(PuntSuperior2, PuntDret)

        GraphicsPath1.AddLine(PuntDret, PuntInicial)

        Regio = New Region(GraphicsPath1)

        ParamGrafic.FillRegion(SolidBrush1, Regio)


        'Dibuixem el pilar de linies
        CoordY1 = CoordY
        ' Left edge along CoordX from the node up to the top, then the right edge at CoordX + r.
        ' The bottom edge through the node is shown only by the fill.
        CoordX1 = CoordX
        CoordY2 = CoordY - AlturaPilar * AlturaFormulari
        CoordX2 = CoordX
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)

        CoordY1 = CoordY
        CoordX1 = CoordX + RadiRotula * AlturaFormulari
        CoordY2 = CoordY - AlturaPilar * AlturaFormulari
        CoordX2 = CoordX + RadiRotula * AlturaFormulari
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)


        ' Cap line along the column's top, overhanging by r on each side.
        CoordY1 = CoordY - AlturaPilar * AlturaFormulari

        CoordX1 = CoordX - RadiRotula * AlturaFormulari

        CoordX2 = CoordX + 2 * (RadiRotula * AlturaFormulari)

        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY1)

        ' Releases every GDI+ object this routine created.
        ParamGrafic.Dispose()
        ConfiguracioPen.Dispose()
        SolidBrush1.Dispose()
        GraphicsPath1.Dispose()
        Regio.Dispose()
    End Sub

    ''' <summary>
    ''' Upward column on the left of the node. The rectangle runs from CoordX - r to CoordX and
    ''' rises p above CoordY. The cap line at CoordY - p runs from CoordX - 2r to CoordX + r.
    ''' </summary>
    Public Sub DibuixarPilarSuperiorNusEsquerra(ByVal ClasseTrams As ClasseTram.CColTram, ByVal CoordX As Double, ByVal CoordY As Double)

        Dim ParamGrafic As System.Drawing.Graphics = FrmTendons.CreateGraphics
        Dim ColorTram As System.Drawing.Color
        Dim NumeroDeTrams As Integer
        Dim SeccioMaxima As Double = 0
        Dim Longitud As Double = 0
        Dim counter As Integer
        Dim ConfiguracioPen As System.Drawing.Pen
        Dim RadiRotula As Double
        Dim AlturaPilar As Double
        Dim AlturaFormulari As Double
        Dim AmplariFormulari As Double
        Dim CoordY1, CoordX1, CoordY2, CoordX2 As Single
        Dim PuntInicial As System.Drawing.PointF
        Dim PuntSuperior1 As System.Drawing.PointF
        Dim PuntSuperior2 As System.Drawing.PointF
        Dim PuntDret As System.Drawing.PointF
        Dim SolidBrush1 As System.Drawing.SolidBrush
        Dim GraphicsPath1 As Drawing2D.GraphicsPath

        Dim Regio As Region

        ' Principal form takes precedence; the tendon form gets the more transparent fill.
        If m_FormulariPrincipalActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmPrincipal.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(180, 210, 240, 70)

        ElseIf m_FormulariTendonsActivat = True Then

            ParamGrafic.Dispose()
            ParamGrafic = FrmTendons.CreateGraphics

            ColorTram = System.Drawing.Color.FromArgb(100, 210, 240, 70)

        End If


        ' Totals Longitud and the largest K3 / 100 across all trams; both stay 0 when there are
        ' none.
        NumeroDeTrams = ClasseTrams.ComptarNumeroDeTrams

        SeccioMaxima = 0

        For counter = 0 To NumeroDeTrams - 1
            Longitud = Longitud + ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Longitud

            If (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100 > SeccioMaxima Then
                SeccioMaxima = (ClasseTrams.EntrarDinsDelComponentDeLaColeccio(counter).Seccio.K3) / 100
            End If

        Next


        AmplariFormulari = FrmPrincipal.Size.Width
        AlturaFormulari = FrmPrincipal.Size.Height

        If m_FormulariPrincipalActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Black)
            ConfiguracioPen.Width = 1
        ElseIf m_FormulariTendonsActivat = True Then
            ConfiguracioPen = New System.Drawing.Pen(Color.Gray)
            ConfiguracioPen.Width = 1
        End If

        ' Same proportions as the other columns: p = 0.06 and r = 0.02 of the form height.
        AlturaPilar = 0.06
        RadiRotula = 0.02

        SolidBrush1 = New System.Drawing.SolidBrush(ColorTram)
        GraphicsPath1 = New System.Drawing.Drawing2D.GraphicsPath

        PuntInicial = New PointF

        PuntSuperior1 = New PointF

        PuntSuperior2 = New PointF

        PuntDret = New PointF

        ' Corners: the node, straight above it, upper left at CoordX - r, then left of the node.
        PuntInicial.X = CoordX

        PuntInicial.Y = CoordY

        PuntSuperior1.X = CoordX

        PuntSuperior1.Y = CoordY - AlturaPilar * AlturaFormulari

        PuntSuperior2.X = CoordX - RadiRotula * AlturaFormulari

        PuntSuperior2.Y = CoordY - AlturaPilar * AlturaFormulari

        PuntDret.X = CoordX - RadiRotula * AlturaFormulari

        PuntDret.Y = CoordY

        GraphicsPath1.AddLine(PuntInicial, PuntSuperior1)

        GraphicsPath1.AddLine(PuntSuperior1, PuntSuperior2)

        GraphicsPath1.AddLine(PuntSuperior2, PuntDret)

        GraphicsPath1.AddLine(PuntDret, PuntInicial)

        Regio = New Region(GraphicsPath1)

        ParamGrafic.FillRegion(SolidBrush1, Regio)

        'Dibuixem el pilar de linies
        CoordY1 = CoordY
        ' Right edge along CoordX, then the left edge at CoordX - r, both from the node level up
        ' to CoordY - p.
        CoordX1 = CoordX
        CoordY2 = CoordY - AlturaPilar * AlturaFormulari
        CoordX2 = CoordX
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)

        CoordY1 = CoordY
        CoordX1 = CoordX - RadiRotula * AlturaFormulari
        CoordY2 = CoordY - AlturaPilar * AlturaFormulari
        CoordX2 = CoordX - RadiRotula * AlturaFormulari
        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY2)


        CoordY1 = CoordY - AlturaPilar * AlturaFormulari

        ' With r = 10 and CoordX = 100, the cap runs from 80 to 110.
        CoordX1 = CoordX - 2 * (RadiRotula * AlturaFormulari)

        CoordX2 = CoordX + RadiRotula * AlturaFormulari

        ParamGrafic.DrawLine(ConfiguracioPen, CoordX1, CoordY1, CoordX2, CoordY1)

        ' All GDI+ objects from this routine are disposed before it returns.
        ParamGrafic.Dispose()
        ConfiguracioPen.Dispose()
        SolidBrush1.Dispose()
        GraphicsPath1.Dispose()
        Regio.Dispose()
    End Sub

End Module
