' Shows the post-tensioning result charts as child windows inside this form. On load it creates
' fourteen chart forms and gives thirteen of them the same fonts, pens, margins and titles. For
' each, it copies a result matrix into a display array (force and loss columns divided by 1000,
' the stress ratio multiplied by 100) and draws it at a size derived from this window. The display
' arrays stay in public fields, and MDIParent1_MdiChildActivate redraws whichever chart holds
' focus from those fields at that chart's current size. Menu items activate a chart, which starts
' that redraw; Timer1 delays the first chart's drawing, and Timer2 repeats the redraw after the
' report dialog closes.
Imports FrmGrafics
Imports ClasseGraficsMultiple
Imports ClasseFrmGrafics
Imports ClasseFrmSeccions
''' <summary>
''' Owns every chart child for the life of the form. Each GraficChild field is assigned only in
''' MDIParent1_Load and never recreated, so the activation, key and timer handlers dereference those
''' fields on the assumption that Load has already run.
''' </summary>
Public Class MDIParent1

    Private m_ChildFormNumber As Integer = 0
    'Grafiques simples
    Dim GraficChild1 As ClasseGrafics
    Dim GraficChild2 As ClasseGrafics
    Dim GraficChild3 As ClasseGrafics
    Dim GraficChild4 As ClasseGrafics
    Dim GraficChild5 As ClasseGrafics
    Dim GraficChild6 As ClasseGrafics
    Dim GraficChild7 As ClasseGrafics
    Dim GraficChild8 As ClasseGrafics
    Dim GraficChild9 As ClasseGrafics
    ''' <summary>
    ''' GraficChild11 plots tendon stress as a percentage. MDIParent1_MdiChildActivate tracks it
    ''' with its ninth flag, so from here on the flag numbers there are one or two below the field
    ''' numbers.
    ''' </summary>
    Dim GraficChild11 As ClasseGrafics
    'Grafiques múltiples
    Dim GraficChild12 As FormulariClasseGraficsMultiple
    Dim GraficChild13 As FormulariClasseGraficsMultiple
    Dim GraficChild14 As FormulariClasseGraficsMultiple
    ''' <summary>
    ''' GraficChild13 to GraficChild15 are each handed the same pen array and the same legend brush
    ''' array object in Load, so giving them different colours needs separate arrays.
    ''' </summary>
    Dim GraficChild15 As FormulariClasseGraficsMultiple

    'Per la generació del formulari del gràfic
    Public MatriuPerduesFregamentReduides(,) As Double = New Double(1, 1) {}
    ''' <summary>
    ''' Every Reduides field below starts as a 2 by 2 zero array, so it is not Nothing before Load.
    ''' Load replaces each with a copy sized to its source matrix, with column 0 unchanged and the
    ''' value columns scaled.
    ''' </summary>
    Public MatriuPerduesInstantaniesReduides(,) As Double = New Double(1, 1) {}
    Public MatriuPerduesDiferidesReduides(,) As Double = New Double(1, 1) {}
    Public MatriuPerduesTotalsReduides(,) As Double = New Double(1, 1) {}

    ''' <summary>
    ''' Three remaining-force series, plotted by GraficChild5, GraficChild6 and GraficChild7 in that
    ''' order. Each is rebuilt in Load with column 1 divided by 1000.
    ''' </summary>
    Public MatriuForcesRemanentsDespresFregamentReduides(,) As Double = New Double(1, 1) {}
    Public MatriuForcesRemanentsDespresFregiPenetracioFalquesReduides(,) As Double = New Double(1, 1) {}
    Public MatriuForcesRemanentsFinalsReduides(,) As Double = New Double(1, 1) {}

    ''' <summary>
    ''' Plotted per metre, against the F [KN/m] axis of GraficChild8. The FuncioTemps variant below
    ''' holds X plus four time columns for GraficChild15.
    ''' </summary>
    Public MatriuForcesEquivalentsReduides(,) As Double = New Double(1, 1) {}
    Public MatriuForcesEquivalentsReduidesFuncioTemps(,) As Double = New Double(1, 1) {} 'Nova matriu per veure les forces equivalents en funció de t

    ''' <summary>
    ''' Holds the tendon stress ratio multiplied by 100. A source value of 0.72 is stored as 72 and
    ''' plotted against the % fpk axis of GraficChild11.
    ''' </summary>
    Public MatriuTanPerUfpkReduida(,) As Double = New Double(1, 1) {}

    ''' <summary>
    ''' Has four columns after Load: X, then three loss series divided by 1000. Their order is the
    ''' order of the three legend titles given to GraficChild12.
    ''' </summary>
    Public MatriuPerduesInstPerduesDifPerduesTotalsReduides(,) As Double = New Double(1, 1) {}

    ''' <summary>
    ''' Each of these has five columns after Load: X and four values divided by 1000, one per legend
    ''' label. The first feeds GraficChild13 and the second feeds GraficChild14.
    ''' </summary>
    Public MatriuForcesTotalsFuncioTemps(,) As Double = New Double(1, 1) {}
    Public MatriuPerduesTotalsFuncioTemps(,) As Double = New Double(1, 1) {}

    ''' <summary>
    ''' Vector amb llapissos per les dues ultimes grafiques
    ''' </summary>
    ''' <remarks></remarks>
    Public VectorLlapissosGrafiques(2) As Pen
    ''' <summary>
    ''' Upper bound 3 gives four slots, one per time curve of GraficChild13 to GraficChild15.
    ''' VectorLlapissosGrafiques, with upper bound 2, has three slots for the three curves of
    ''' GraficChild12.
    ''' </summary>
    Public VectorLlapissosGrafiques2(3) As Pen

    ''' <summary>
    ''' Legend brushes in the same slot order as the pen arrays: Load gives brush k the same colour
    ''' as pen k, so each legend swatch matches its curve.
    ''' </summary>
    Public VectorBrushLlegenda1(2) As Brush
    Public VectorBrushLlegenda2(3) As Brush
    ''' <summary>
    ''' Vector de Títols de la llegenda, cada títol és un string
    ''' </summary>
    ''' <remarks></remarks>
    Public VectorTitols1(2) As String
    ''' <summary>
    ''' VectorTitols2 labels GraficChild13 only. VectorTitols3 is filled twice in Load with
    ''' identical labels and is shared by GraficChild14 and GraficChild15.
    ''' </summary>
    Public VectorTitols2(3) As String
    Public VectorTitols3(3) As String
    ''' <summary>
    ''' Declared WithEvents, so each new report form assigned here gets the FormClosed and
    ''' FormClosing handlers below attached automatically. Each menu click replaces the reference
    ''' with a fresh instance.
    ''' </summary>
    Public WithEvents FrmInformeFinal As FrmInformeFinal
    Dim m_FormulariFinalTotAcceptat As Boolean = False
#Region "Codi generat pel Visual Basic"
    ''' <summary>
    ''' Application.Exit asks every open form, the charts included, to close and ends the
    ''' application's message loops. It does not just close this window.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Copies the item's Checked state onto the toolbar, so the toolbar is visible exactly when the
    ''' item shows a check.
    ''' </summary>
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Same rule for the status bar: its visibility follows the menu item's Checked state.
    ''' </summary>
    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Close all child forms of the parent.
        Dim ChildForm As Form
        ' MdiChildren returns an array built at the time of the call, so closing children inside
        ' the loop does not disturb the enumeration.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Builds every chart in a fixed sequence: create all forms, attach them to this parent, set
    ''' captions and window style, then configure each one. Configuring a chart means setting its
    ''' fonts, pens, margins and titles, building its scaled matrix, showing it, and then drawing
    ''' it. The drawing size comes from this form's own Width and Height at load time. GraficChild1
    ''' is configured last and is drawn by Timer1 after the handler returns instead of inline.
    ''' </summary>
    Private Sub MDIParent1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim l_Estalviador As Double
        Dim l_AlturaPantalla As Double
        Dim l_AmpladaPantalla As Double
        Dim l_Punt0 As New Point
        Dim l_TamanyformulariditxavaltreexeperlesFuncions As New Size
        Dim l_posicio2 As Point
        Dim l_TamanyformulariditxavaltreexeperlesFuncions2 As New Size
        Dim l_posicio3 As Point
        Dim l_TamanyformulariditxavaltreexeperlesFuncions3 As New Size
        Dim l_posicio4 As Point
        Dim l_posicio As New Point

        ' Worked example: a parent 1600 wide and 1050 high gives l_Estalviador = 1050 / 1.4 = 750.
        ' Button4 goes to X = 1490, and each chart drawn here is drawn at 1590 by 750.
        l_AlturaPantalla = Height
        l_AmpladaPantalla = Width
        l_Estalviador = l_AlturaPantalla / 1.4
        ' Places Button4 110 pixels left of the parent's right edge, on the top row. It is placed
        ' only here, so it keeps this position if the parent is resized later.
        l_posicio.X = CInt(l_AmpladaPantalla - 110)
        l_posicio.Y = 0
        Button4.Location = l_posicio
        ' All fourteen chart forms are created before any is configured. No later handler creates
        ' them again, so these instances last as long as the parent.
        GraficChild1 = New ClasseGrafics
        GraficChild2 = New ClasseGrafics
        GraficChild3 = New ClasseGrafics
        GraficChild4 = New ClasseGrafics
        GraficChild5 = New ClasseGrafics
        GraficChild6 = New ClasseGrafics
        GraficChild7 = New ClasseGrafics
        GraficChild8 = New ClasseGrafics
        GraficChild9 = New ClasseGrafics
        GraficChild11 = New ClasseGrafics
        GraficChild12 = New FormulariClasseGraficsMultiple
        GraficChild13 = New FormulariClasseGraficsMultiple
        GraficChild14 = New FormulariClasseGraficsMultiple
        GraficChild15 = New FormulariClasseGraficsMultiple


        ' Setting MdiParent makes each chart a child window inside this form's client area and
        ' adds it to MdiChildren. That collection is what the close-all loop walks, and activating
        ' a child raises MdiChildActivate.
        GraficChild1.MdiParent = Me
        GraficChild2.MdiParent = Me
        GraficChild3.MdiParent = Me
        GraficChild4.MdiParent = Me
        GraficChild5.MdiParent = Me
        GraficChild6.MdiParent = Me
        GraficChild7.MdiParent = Me
        GraficChild8.MdiParent = Me
        GraficChild9.MdiParent = Me
        GraficChild11.MdiParent = Me
        GraficChild12.MdiParent = Me
        GraficChild13.MdiParent = Me
        GraficChild14.MdiParent = Me
        GraficChild15.MdiParent = Me

        ' These are window captions. The heading drawn inside each chart is the separate
        ' TitolDelGrafic property, set in each configuration block below.
        GraficChild1.Text = "Pèrdues per fregament"
        GraficChild2.Text = "Pèrdues instantànies"
        GraficChild3.Text = "Pèrdues diferides"
        GraficChild4.Text = "Pèrdues totals"
        GraficChild5.Text = "Forces romanents després del fregament"
        GraficChild6.Text = "Forces romanents instantànies"
        GraficChild7.Text = "Forces finals"
        GraficChild8.Text = "Forces equivalents"
        GraficChild9.Text = "Pèrdues instantànies,diferides i totals"
        GraficChild11.Text = "Tensió final del tendó"
        GraficChild12.Text = "Comparació pèrdues"
        GraficChild13.Text = "Forces romanents al llarg del temps"
        GraficChild14.Text = "Pèrdues al llarg del temps"
        GraficChild15.Text = "Forces equivalents al llarg del temps"

        ' Every chart gets the same window style: a fixed dialog border, centred on the parent,
        ' maximized, black background, TopMost, and m_VolsMenuStrip set to False before it is
        ' shown.
        GraficChild1.m_VolsMenuStrip = False
        GraficChild1.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild1.TopMost = True
        GraficChild1.StartPosition = FormStartPosition.CenterParent
        ' A maximized child fills the parent's client area, so only the active chart is fully
        ' visible. The menu handlers switch charts by activating them.
        GraficChild1.WindowState = FormWindowState.Maximized
        GraficChild1.BackColor = Color.Black

        GraficChild2.m_VolsMenuStrip = False
        GraficChild2.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild2.TopMost = True
        GraficChild2.StartPosition = FormStartPosition.CenterParent
        GraficChild2.WindowState = FormWindowState.Maximized
        GraficChild2.BackColor = Color.Black

        GraficChild3.m_VolsMenuStrip = False
        GraficChild3.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild3.TopMost = True
        GraficChild3.StartPosition = FormStartPosition.CenterParent
        GraficChild3.WindowState = FormWindowState.Maximized
        GraficChild3.BackColor = Color.Black

        GraficChild4.m_VolsMenuStrip = False
        GraficChild4.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild4.TopMost = True
        GraficChild4.StartPosition = FormStartPosition.CenterParent
        GraficChild4.WindowState = FormWindowState.Maximized
        GraficChild4.BackColor = Color.Black

        GraficChild5.m_VolsMenuStrip = False
        GraficChild5.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild5.TopMost = True
        GraficChild5.StartPosition = FormStartPosition.CenterParent
        GraficChild5.WindowState = FormWindowState.Maximized
        GraficChild5.BackColor = Color.Black

        GraficChild6.m_VolsMenuStrip = False
        GraficChild6.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild6.TopMost = True
        GraficChild6.StartPosition = FormStartPosition.CenterParent
        GraficChild6.WindowState = FormWindowState.Maximized
        GraficChild6.BackColor = Color.Black

        GraficChild7.m_VolsMenuStrip = False
        GraficChild7.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild7.TopMost = True
        GraficChild7.StartPosition = FormStartPosition.CenterParent
        GraficChild7.WindowState = FormWindowState.Maximized
        GraficChild7.BackColor = Color.Black

        GraficChild8.m_VolsMenuStrip = False
        GraficChild8.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild8.TopMost = True
        GraficChild8.StartPosition = FormStartPosition.CenterParent
        GraficChild8.WindowState = FormWindowState.Maximized
        GraficChild8.BackColor = Color.Black

        GraficChild9.m_VolsMenuStrip = False
        GraficChild9.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild9.TopMost = True
        GraficChild9.StartPosition = FormStartPosition.CenterParent
        GraficChild9.WindowState = FormWindowState.Maximized
        GraficChild9.BackColor = Color.Black

        GraficChild11.m_VolsMenuStrip = False
        GraficChild11.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild11.TopMost = True
        GraficChild11.StartPosition = FormStartPosition.CenterParent
        GraficChild11.WindowState = FormWindowState.Maximized
        GraficChild11.BackColor = Color.Black

        GraficChild12.m_VolsMenuStrip = False
        GraficChild12.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild12.TopMost = True
        GraficChild12.StartPosition = FormStartPosition.CenterParent
        GraficChild12.WindowState = FormWindowState.Maximized
        GraficChild12.BackColor = Color.Black

        GraficChild13.m_VolsMenuStrip = False
        GraficChild13.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild13.TopMost = True
        GraficChild13.StartPosition = FormStartPosition.CenterParent
        GraficChild13.WindowState = FormWindowState.Maximized
        GraficChild13.BackColor = Color.Black

        GraficChild14.m_VolsMenuStrip = False
        GraficChild14.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild14.TopMost = True
        GraficChild14.StartPosition = FormStartPosition.CenterParent
        GraficChild14.WindowState = FormWindowState.Maximized
        GraficChild14.BackColor = Color.Black

        GraficChild15.m_VolsMenuStrip = False
        GraficChild15.FormBorderStyle = FormBorderStyle.FixedDialog
        GraficChild15.TopMost = True
        GraficChild15.StartPosition = FormStartPosition.CenterParent
        GraficChild15.WindowState = FormWindowState.Maximized
        GraficChild15.BackColor = Color.Black

        ' These four pens are single instances shared by every chart that receives them. Changing
        ' a width or colour here changes all of those charts at once.
        Dim l_llapis As New Pen(Color.White)
        l_llapis.Width = 2

        ' This pen draws the X=0 and Y=0 reference lines in red.
        Dim l_llapisvermell As New Pen(Color.Red)
        l_llapisvermell.Width = 1

        Dim l_llapislightgray As New Pen(Color.LightGray)
        l_llapislightgray.Width = 1

        ' Opaque pen with RGB 187, 191, 0 and width 2. It draws the data curve of each
        ' single-series chart configured below.
        Dim l_llapiscyan As New Pen(Color.FromArgb(255, 187, 191, 0))
        l_llapiscyan.Width = 2

        ' Each configured chart gets its own Font objects from the family named arial: 20 points
        ' for the heading, 14 for the axis titles and 8 for the division numbers. If that family
        ' is not installed, the FontFamily constructor throws and Load stops at this line.
        GraficChild2.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild2.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild2.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild2.PinzellDelTitol = Brushes.White
        GraficChild2.PinzellDeLesUnitats = Brushes.White
        GraficChild2.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild2.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild2.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild2.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild2.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild2.Colordefons = Color.Black
        ' The margin and TanPerU values, all between 0 and 1, are handed to the chart unchanged.
        ' All thirteen configured charts use this same set, so a layout change has to be repeated
        ' in every block.
        GraficChild2.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild2.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild2.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild2.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild2.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild2.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild2.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild2.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild2.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild2.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild2.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild2.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild2.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild2.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild2.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        ' The axis titles carry the units: X in metres and the loss in KN. KN matches the division
        ' by 1000 applied to column 1 below.
        GraficChild2.TitolDelGrafic = "PÈRDUES INSTANTÀNIES"
        GraficChild2.TitolDeLeixX = "X [m]"
        GraficChild2.TitolDeLeixY = "P [KN]"

        ' ReDim without Preserve discards the previous 2 by 2 array. UBound with no dimension
        ' argument reads the row bound, so a source with rows 0 to 200 gives a copy of 201 rows by
        ' 2 columns. If the source is Nothing, UBound throws and Load stops at this chart.
        ReDim MatriuPerduesInstantaniesReduides(UBound(MatriuPerduesInstantanies), 1)

        ' Column 0, the X position, is copied as is. Column 1 is divided by 1000, so a source loss
        ' of 12500 becomes 12.5 on the P [KN] axis.
        For l_comptador = 0 To UBound(MatriuPerduesInstantanies)
            MatriuPerduesInstantaniesReduides(l_comptador, 0) = MatriuPerduesInstantanies(l_comptador, 0)
            MatriuPerduesInstantaniesReduides(l_comptador, 1) = MatriuPerduesInstantanies(l_comptador, 1) / 1000
        Next

        ' MatriuADibuixar receives the scaled copy, and MDIParent1_MdiChildActivate hands the same
        ' field back on later redraws. The chart is shown first and then drawn at the
        ' parent-derived size (1590 by 750 in the example above), not at its own maximized size.
        GraficChild2.MatriuADibuixar = MatriuPerduesInstantaniesReduides
        GraficChild2.Show()
        GraficChild2.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Deferred losses use exactly the same fonts, pens and layout as GraficChild2; only the
        ' heading and the matrix differ.
        GraficChild3.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild3.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild3.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild3.PinzellDelTitol = Brushes.White
        GraficChild3.PinzellDeLesUnitats = Brushes.White
        GraficChild3.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild3.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild3.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild3.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild3.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild3.Colordefons = Color.Black
        GraficChild3.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild3.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild3.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild3.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild3.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild3.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild3.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild3.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild3.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild3.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild3.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild3.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild3.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild3.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild3.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild3.TitolDelGrafic = "PÈRDUES DIFERIDES"
        GraficChild3.TitolDeLeixX = "X [m]"
        GraficChild3.TitolDeLeixY = "P [KN]"

        ' Rows follow MatriuPerduesDiferides, and column 1 is divided by 1000 as for the
        ' instantaneous losses.
        ReDim MatriuPerduesDiferidesReduides(UBound(MatriuPerduesDiferides), 1)

        For l_comptador = 0 To UBound(MatriuPerduesDiferides)
            MatriuPerduesDiferidesReduides(l_comptador, 0) = MatriuPerduesDiferides(l_comptador, 0)
            MatriuPerduesDiferidesReduides(l_comptador, 1) = MatriuPerduesDiferides(l_comptador, 1) / 1000
        Next

        GraficChild3.MatriuADibuixar = MatriuPerduesDiferidesReduides
        GraficChild3.Show()
        GraficChild3.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Total losses. This is also the chart that the p key focuses in MDIParent1_KeyPress.
        GraficChild4.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild4.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild4.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild4.PinzellDelTitol = Brushes.White
        GraficChild4.PinzellDeLesUnitats = Brushes.White
        GraficChild4.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild4.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild4.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild4.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild4.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild4.Colordefons = Color.Black
        GraficChild4.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild4.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild4.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild4.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild4.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild4.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild4.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild4.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild4.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild4.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild4.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild4.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild4.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild4.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild4.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild4.TitolDelGrafic = "PÈRDUES TOTALS"
        GraficChild4.TitolDeLeixX = "X [m]"
        GraficChild4.TitolDeLeixY = "P [KN]"

        ' If MatriuPerduesTotals has a single row (upper bound 0), the copy has one row and the
        ' loop runs once.
        ReDim MatriuPerduesTotalsReduides(UBound(MatriuPerduesTotals), 1)

        For l_comptador = 0 To UBound(MatriuPerduesTotals)
            MatriuPerduesTotalsReduides(l_comptador, 0) = MatriuPerduesTotals(l_comptador, 0)
            MatriuPerduesTotalsReduides(l_comptador, 1) = MatriuPerduesTotals(l_comptador, 1) / 1000
        Next

        GraficChild4.MatriuADibuixar = MatriuPerduesTotalsReduides
        GraficChild4.Show()
        GraficChild4.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' The force charts from here on label the Y axis F [KN] instead of P [KN]. The layout is
        ' otherwise identical to the loss charts.
        GraficChild5.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild5.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild5.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild5.PinzellDelTitol = Brushes.White
        GraficChild5.PinzellDeLesUnitats = Brushes.White
        GraficChild5.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild5.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild5.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild5.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild5.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild5.Colordefons = Color.Black
        GraficChild5.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild5.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild5.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild5.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild5.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild5.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild5.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild5.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild5.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild5.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild5.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild5.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild5.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild5.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild5.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild5.TitolDelGrafic = "FORCES ROMANENTS DESPRÉS del FREGAMENT"
        GraficChild5.TitolDeLeixX = "X [m]"
        GraficChild5.TitolDeLeixY = "F [KN]"

        ' A remaining force of 1950000 in the source becomes 1950 in the copy. Column 0 keeps the
        ' same X values as the source.
        ReDim MatriuForcesRemanentsDespresFregamentReduides(UBound(MatriuForcesRemanentsDespresFregament), 1)

        For l_comptador = 0 To UBound(MatriuForcesRemanentsDespresFregament)
            MatriuForcesRemanentsDespresFregamentReduides(l_comptador, 0) = MatriuForcesRemanentsDespresFregament(l_comptador, 0)
            MatriuForcesRemanentsDespresFregamentReduides(l_comptador, 1) = MatriuForcesRemanentsDespresFregament(l_comptador, 1) / 1000
        Next

        GraficChild5.MatriuADibuixar = MatriuForcesRemanentsDespresFregamentReduides
        GraficChild5.Show()
        GraficChild5.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)


        ' The heading names instantaneous remaining forces. The data comes from
        ' MatriuForcesRemanentsDespresFregamentIPenetracio and is stored in
        ' MatriuForcesRemanentsDespresFregiPenetracioFalquesReduides, which
        ' MDIParent1_MdiChildActivate reads back for this chart.
        GraficChild6.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild6.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild6.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild6.PinzellDelTitol = Brushes.White
        GraficChild6.PinzellDeLesUnitats = Brushes.White
        GraficChild6.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild6.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild6.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild6.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild6.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild6.Colordefons = Color.Black
        GraficChild6.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild6.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild6.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild6.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild6.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild6.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild6.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild6.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild6.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild6.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild6.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild6.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild6.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild6.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild6.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild6.TitolDelGrafic = "FORCES ROMANENTS INSTANTÀNIES"
        GraficChild6.TitolDeLeixX = "X [m]"
        GraficChild6.TitolDeLeixY = "F [KN]"

        ' The source and destination names differ here, so a rename on either side has to be
        ' matched in MDIParent1_MdiChildActivate as well.
        ReDim MatriuForcesRemanentsDespresFregiPenetracioFalquesReduides(UBound(MatriuForcesRemanentsDespresFregamentIPenetracio), 1)

        For l_comptador = 0 To UBound(MatriuForcesRemanentsDespresFregamentIPenetracio)
            MatriuForcesRemanentsDespresFregiPenetracioFalquesReduides(l_comptador, 0) = MatriuForcesRemanentsDespresFregamentIPenetracio(l_comptador, 0)
            MatriuForcesRemanentsDespresFregiPenetracioFalquesReduides(l_comptador, 1) = MatriuForcesRemanentsDespresFregamentIPenetracio(l_comptador, 1) / 1000
        Next

        GraficChild6.MatriuADibuixar = MatriuForcesRemanentsDespresFregiPenetracioFalquesReduides
        GraficChild6.Show()
        GraficChild6.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Final remaining forces. This is also the chart that the q key focuses in
        ' MDIParent1_KeyPress.
        GraficChild7.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild7.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild7.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild7.PinzellDelTitol = Brushes.White
        GraficChild7.PinzellDeLesUnitats = Brushes.White
        GraficChild7.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild7.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild7.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild7.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild7.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild7.Colordefons = Color.Black
        GraficChild7.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild7.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild7.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild7.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild7.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild7.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild7.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild7.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild7.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild7.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild7.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild7.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild7.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild7.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild7.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild7.TitolDelGrafic = "FORCES ROMANENTS FINALS"
        GraficChild7.TitolDeLeixX = "X [m]"
        GraficChild7.TitolDeLeixY = "F [KN]"

        ' The source is MatriuDeForcesFinals. It is indexed row then column, like every other
        ' source in this handler.
        ReDim MatriuForcesRemanentsFinalsReduides(UBound(MatriuDeForcesFinals), 1)

        For l_comptador = 0 To UBound(MatriuDeForcesFinals)
            MatriuForcesRemanentsFinalsReduides(l_comptador, 0) = MatriuDeForcesFinals(l_comptador, 0)
            MatriuForcesRemanentsFinalsReduides(l_comptador, 1) = MatriuDeForcesFinals(l_comptador, 1) / 1000
        Next

        GraficChild7.MatriuADibuixar = MatriuForcesRemanentsFinalsReduides
        GraficChild7.Show()
        GraficChild7.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Equivalent forces are per unit length, hence the F [KN/m] axis. The same divide-by-1000
        ' applies.
        GraficChild8.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild8.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild8.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild8.PinzellDelTitol = Brushes.White
        GraficChild8.PinzellDeLesUnitats = Brushes.White
        GraficChild8.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild8.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild8.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild8.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild8.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild8.Colordefons = Color.Black
        GraficChild8.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild8.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild8.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild8.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild8.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild8.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild8.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild8.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild8.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild8.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild8.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild8.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild8.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild8.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild8.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild8.TitolDelGrafic = "FORCES EQUIVALENTS"
        GraficChild8.TitolDeLeixX = "X [m]"
        GraficChild8.TitolDeLeixY = "F [KN/m]"

        ' Scaling keeps the sign: a source value of -8400 becomes -8.4.
        ReDim MatriuForcesEquivalentsReduides(UBound(MatriuDeForcesEquivalents), 1)

        For l_comptador = 0 To UBound(MatriuDeForcesEquivalents)
            MatriuForcesEquivalentsReduides(l_comptador, 0) = MatriuDeForcesEquivalents(l_comptador, 0)
            MatriuForcesEquivalentsReduides(l_comptador, 1) = MatriuDeForcesEquivalents(l_comptador, 1) / 1000
        Next

        GraficChild8.MatriuADibuixar = MatriuForcesEquivalentsReduides
        GraficChild8.Show()
        GraficChild8.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Tendon stress chart. Its Y axis is a percentage of fpk rather than a force, so its
        ' matrix is scaled up instead of down.
        GraficChild11.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild11.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild11.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild11.PinzellDelTitol = Brushes.White
        GraficChild11.PinzellDeLesUnitats = Brushes.White
        GraficChild11.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild11.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild11.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild11.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild11.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild11.Colordefons = Color.Black
        GraficChild11.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild11.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild11.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild11.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild11.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild11.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild11.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild11.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild11.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild11.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild11.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild11.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild11.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild11.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild11.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild11.TitolDelGrafic = "TENSIÓ FINAL del TENDÓ"
        GraficChild11.TitolDeLeixX = "X [m]"
        GraficChild11.TitolDeLeixY = "% fpk"

        ' Rows follow MatriuTanPerUfpk. Column 1 is multiplied by 100, so a ratio of 0.75 becomes
        ' 75 on the % fpk axis, and column 0 is copied unchanged.
        ReDim MatriuTanPerUfpkReduida(UBound(MatriuTanPerUfpk), 1)
        'nOTA: Aquesta matriu ja està reduida!!
        For l_comptador = 0 To UBound(MatriuTanPerUfpk)
            MatriuTanPerUfpkReduida(l_comptador, 0) = MatriuTanPerUfpk(l_comptador, 0)
            MatriuTanPerUfpkReduida(l_comptador, 1) = MatriuTanPerUfpk(l_comptador, 1) * 100
        Next

        ' MDIParent1_MdiChildActivate tracks this chart with its ninth flag and hands this field
        ' back to it on each redraw.
        GraficChild11.MatriuADibuixar = MatriuTanPerUfpkReduida
        GraficChild11.Show()
        GraficChild11.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' First multi-series chart. It gets no single data pen; instead it receives arrays of
        ' pens, legend titles and legend brushes with one entry per curve, plus a matrix with one
        ' column per curve after X.
        GraficChild12.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild12.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild12.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild12.PinzellDelTitol = Brushes.White
        GraficChild12.PinzellDeLesUnitats = Brushes.White
        GraficChild12.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild12.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild12.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild12.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        ' Title k, brush k and pen k describe the same curve: Instantànies, Diferides and Totals,
        ' in yellow, sky blue and red. The matrix's data columns 1 to 3 are filled below in that
        ' same order.
        VectorTitols1(0) = "Instantànies"
        VectorTitols1(1) = "Diferides"
        VectorTitols1(2) = "Totals"
        VectorBrushLlegenda1(0) = Brushes.Yellow
        VectorBrushLlegenda1(1) = Brushes.SkyBlue
        VectorBrushLlegenda1(2) = Brushes.Red
        ' Each pen is new and 2 pixels wide, the same width as the single-series data pen.
        VectorLlapissosGrafiques(0) = New Pen(Color.Yellow)
        VectorLlapissosGrafiques(0).Width = 2
        VectorLlapissosGrafiques(1) = New Pen(Color.SkyBlue)
        VectorLlapissosGrafiques(1).Width = 2
        VectorLlapissosGrafiques(2) = New Pen(Color.Red)
        VectorLlapissosGrafiques(2).Width = 2
        GraficChild12.Colordefons = Color.Black
        GraficChild12.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild12.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild12.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild12.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild12.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild12.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild12.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild12.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild12.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild12.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild12.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild12.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild12.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild12.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild12.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild12.TitolDelGrafic = "PÈRDUES DE POSTTESAT"
        GraficChild12.TitolDeLeixX = "X [m]"
        GraficChild12.TitolDeLeixY = "P [KN]"
        ' ReDim to columns 0 to 3: X plus the three loss series, each divided by 1000. A source
        ' row 10, 5000, 3000, 8000 becomes 10, 5, 3, 8. A source with fewer than four columns
        ' makes the loop throw IndexOutOfRangeException.
        ReDim MatriuPerduesInstPerduesDifPerduesTotalsReduides(UBound(MatriuPerduesInstPerduesDifPerduesTotals), 3)
        For l_comptador = 0 To UBound(MatriuPerduesInstPerduesDifPerduesTotals)
            MatriuPerduesInstPerduesDifPerduesTotalsReduides(l_comptador, 0) = MatriuPerduesInstPerduesDifPerduesTotals(l_comptador, 0)
            MatriuPerduesInstPerduesDifPerduesTotalsReduides(l_comptador, 1) = MatriuPerduesInstPerduesDifPerduesTotals(l_comptador, 1) / 1000
            MatriuPerduesInstPerduesDifPerduesTotalsReduides(l_comptador, 2) = MatriuPerduesInstPerduesDifPerduesTotals(l_comptador, 2) / 1000
            MatriuPerduesInstPerduesDifPerduesTotalsReduides(l_comptador, 3) = MatriuPerduesInstPerduesDifPerduesTotals(l_comptador, 3) / 1000
        Next

        ' The matrix and the three legend arrays are all assigned before the chart is shown and
        ' first drawn, as every property in these blocks is.
        GraficChild12.MatriuADibuixar = MatriuPerduesInstPerduesDifPerduesTotalsReduides
        GraficChild12.VectorDeLlapissosLiniaGrafic = VectorLlapissosGrafiques
        GraficChild12.VectorDeTitolsLlegenda = VectorTitols1
        GraficChild12.VectorBrushLlegenda = VectorBrushLlegenda1

        GraficChild12.Show()
        GraficChild12.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Remaining forces over time: four curves, one per time horizon in the legend, drawn from
        ' a five-column matrix.
        GraficChild13.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild13.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild13.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild13.PinzellDelTitol = Brushes.White
        GraficChild13.PinzellDeLesUnitats = Brushes.White
        GraficChild13.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild13.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild13.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild13.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        ' The labels 1 mes, 3 mesos, 1 any and 100 anys line up in order with matrix columns 1 to
        ' 4.
        VectorTitols2(0) = "1 mes"
        VectorTitols2(1) = "3 mesos"
        VectorTitols2(2) = "1 any"
        VectorTitols2(3) = "100 anys"
        ' Brush k and pen k share a colour: orange, sky blue, red and yellow.
        VectorBrushLlegenda2(0) = Brushes.Orange
        VectorBrushLlegenda2(1) = Brushes.SkyBlue
        VectorBrushLlegenda2(2) = Brushes.Red
        VectorBrushLlegenda2(3) = Brushes.Yellow
        ' These four new pens go into VectorLlapissosGrafiques2. The array object handed to
        ' GraficChild13 is the same one whose slots the next two blocks overwrite with fresh pens
        ' of the same colours.
        VectorLlapissosGrafiques2(0) = New Pen(Color.Orange)
        VectorLlapissosGrafiques2(0).Width = 2
        VectorLlapissosGrafiques2(1) = New Pen(Color.SkyBlue)
        VectorLlapissosGrafiques2(1).Width = 2
        VectorLlapissosGrafiques2(2) = New Pen(Color.Red)
        VectorLlapissosGrafiques2(2).Width = 2
        VectorLlapissosGrafiques2(3) = New Pen(Color.Yellow)
        VectorLlapissosGrafiques2(3).Width = 2
        GraficChild13.Colordefons = Color.Black
        GraficChild13.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild13.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild13.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild13.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild13.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild13.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild13.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild13.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild13.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild13.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild13.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild13.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild13.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild13.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild13.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild13.TitolDelGrafic = "FORCES ROMANENTS al LLARG del TEMPS"
        GraficChild13.TitolDeLeixX = "X [m]"
        GraficChild13.TitolDeLeixY = "F [KN]"
        ' Rows follow MatriuForcesRemanentsAlLargDelTemps, and the columns are fixed at 0 to 4. A
        ' source with fewer than five columns makes the loop throw IndexOutOfRangeException, and
        ' any extra columns are ignored.
        ReDim MatriuForcesTotalsFuncioTemps(UBound(MatriuForcesRemanentsAlLargDelTemps), 4)
        For l_comptador = 0 To UBound(MatriuForcesRemanentsAlLargDelTemps)
            MatriuForcesTotalsFuncioTemps(l_comptador, 0) = MatriuForcesRemanentsAlLargDelTemps(l_comptador, 0)
            ' Each time column is divided by 1000 on its own. A row 20, 1800000, 1750000, 1700000,
            ' 1650000 becomes 20, 1800, 1750, 1700, 1650.
            MatriuForcesTotalsFuncioTemps(l_comptador, 1) = MatriuForcesRemanentsAlLargDelTemps(l_comptador, 1) / 1000
            MatriuForcesTotalsFuncioTemps(l_comptador, 2) = MatriuForcesRemanentsAlLargDelTemps(l_comptador, 2) / 1000
            MatriuForcesTotalsFuncioTemps(l_comptador, 3) = MatriuForcesRemanentsAlLargDelTemps(l_comptador, 3) / 1000
            MatriuForcesTotalsFuncioTemps(l_comptador, 4) = MatriuForcesRemanentsAlLargDelTemps(l_comptador, 4) / 1000

        Next

        ' MDIParent1_MdiChildActivate hands this same field back to GraficChild13 on each redraw,
        ' using its eleventh flag.
        GraficChild13.MatriuADibuixar = MatriuForcesTotalsFuncioTemps
        GraficChild13.VectorDeLlapissosLiniaGrafic = VectorLlapissosGrafiques2
        GraficChild13.VectorDeTitolsLlegenda = VectorTitols2
        GraficChild13.VectorBrushLlegenda = VectorBrushLlegenda2
        GraficChild13.Show()
        GraficChild13.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Losses over time. It has the same four-curve legend as GraficChild13, but its labels
        ' come from VectorTitols3.
        GraficChild14.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild14.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild14.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild14.PinzellDelTitol = Brushes.White
        GraficChild14.PinzellDeLesUnitats = Brushes.White
        GraficChild14.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild14.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild14.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild14.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        VectorTitols3(0) = "1 mes"
        VectorTitols3(1) = "3 mesos"
        VectorTitols3(2) = "1 any"
        VectorTitols3(3) = "100 anys"
        ' Refills the shared brush array with the colours it already holds from the previous
        ' block, so GraficChild13's legend colours stay the same.
        VectorBrushLlegenda2(0) = Brushes.Orange
        VectorBrushLlegenda2(1) = Brushes.SkyBlue
        VectorBrushLlegenda2(2) = Brushes.Red
        VectorBrushLlegenda2(3) = Brushes.Yellow
        VectorLlapissosGrafiques2(0) = New Pen(Color.Orange)
        VectorLlapissosGrafiques2(0).Width = 2
        VectorLlapissosGrafiques2(1) = New Pen(Color.SkyBlue)
        VectorLlapissosGrafiques2(1).Width = 2
        VectorLlapissosGrafiques2(2) = New Pen(Color.Red)
        VectorLlapissosGrafiques2(2).Width = 2
        VectorLlapissosGrafiques2(3) = New Pen(Color.Yellow)
        VectorLlapissosGrafiques2(3).Width = 2
        GraficChild14.Colordefons = Color.Black
        GraficChild14.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild14.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild14.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild14.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild14.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild14.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild14.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild14.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild14.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild14.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild14.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild14.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild14.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild14.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild14.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild14.TitolDelGrafic = "PÈRDUES al LLARG del TEMPS"
        GraficChild14.TitolDeLeixX = "X [m]"
        GraficChild14.TitolDeLeixY = "P [KN]"
        ' The source is MatriuPerduesFinalsAlLlargDelTemps. It follows the same five-column shape
        ' and divide-by-1000 rule as the remaining-force copy above.
        ReDim MatriuPerduesTotalsFuncioTemps(UBound(MatriuPerduesFinalsAlLlargDelTemps), 4)
        For l_comptador = 0 To UBound(MatriuPerduesFinalsAlLlargDelTemps)
            MatriuPerduesTotalsFuncioTemps(l_comptador, 0) = MatriuPerduesFinalsAlLlargDelTemps(l_comptador, 0)
            MatriuPerduesTotalsFuncioTemps(l_comptador, 1) = MatriuPerduesFinalsAlLlargDelTemps(l_comptador, 1) / 1000
            MatriuPerduesTotalsFuncioTemps(l_comptador, 2) = MatriuPerduesFinalsAlLlargDelTemps(l_comptador, 2) / 1000
            MatriuPerduesTotalsFuncioTemps(l_comptador, 3) = MatriuPerduesFinalsAlLlargDelTemps(l_comptador, 3) / 1000
            MatriuPerduesTotalsFuncioTemps(l_comptador, 4) = MatriuPerduesFinalsAlLlargDelTemps(l_comptador, 4) / 1000

        Next
        ' VectorTitols3 goes to this chart and to GraficChild15, so editing its labels changes
        ' both legends.
        GraficChild14.MatriuADibuixar = MatriuPerduesTotalsFuncioTemps
        GraficChild14.VectorDeLlapissosLiniaGrafic = VectorLlapissosGrafiques2
        GraficChild14.VectorDeTitolsLlegenda = VectorTitols3
        GraficChild14.VectorBrushLlegenda = VectorBrushLlegenda2
        GraficChild14.Show()
        GraficChild14.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Equivalent forces over time, per metre. This chart shares all three legend arrays with
        ' GraficChild14.
        GraficChild15.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild15.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild15.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild15.PinzellDelTitol = Brushes.White
        GraficChild15.PinzellDeLesUnitats = Brushes.White
        GraficChild15.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild15.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild15.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild15.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        ' Writes the same labels into VectorTitols3 a second time, so GraficChild14's legend text
        ' is left unchanged by this block.
        VectorTitols3(0) = "1 mes"
        VectorTitols3(1) = "3 mesos"
        VectorTitols3(2) = "1 any"
        VectorTitols3(3) = "100 anys"
        VectorBrushLlegenda2(0) = Brushes.Orange
        VectorBrushLlegenda2(1) = Brushes.SkyBlue
        VectorBrushLlegenda2(2) = Brushes.Red
        VectorBrushLlegenda2(3) = Brushes.Yellow
        VectorLlapissosGrafiques2(0) = New Pen(Color.Orange)
        VectorLlapissosGrafiques2(0).Width = 2
        VectorLlapissosGrafiques2(1) = New Pen(Color.SkyBlue)
        VectorLlapissosGrafiques2(1).Width = 2
        VectorLlapissosGrafiques2(2) = New Pen(Color.Red)
        VectorLlapissosGrafiques2(2).Width = 2
        VectorLlapissosGrafiques2(3) = New Pen(Color.Yellow)
        VectorLlapissosGrafiques2(3).Width = 2
        GraficChild15.Colordefons = Color.Black
        GraficChild15.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild15.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild15.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild15.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild15.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild15.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild15.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild15.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild15.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild15.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild15.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild15.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild15.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild15.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild15.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild15.TitolDelGrafic = "FORCES EQUIVALENTS al LLARG del TEMPS"
        GraficChild15.TitolDeLeixX = "X [m]"
        GraficChild15.TitolDeLeixY = "F [KN/m]"
        ' Five columns again: X plus four time curves, each divided by 1000, so -12000 becomes -12
        ' on the KN/m axis.
        ReDim MatriuForcesEquivalentsReduidesFuncioTemps(UBound(MatriuDeForcesEquivalentsFuncioTemps), 4)
        For l_comptador = 0 To UBound(MatriuDeForcesEquivalentsFuncioTemps)
            MatriuForcesEquivalentsReduidesFuncioTemps(l_comptador, 0) = MatriuDeForcesEquivalentsFuncioTemps(l_comptador, 0)
            MatriuForcesEquivalentsReduidesFuncioTemps(l_comptador, 1) = MatriuDeForcesEquivalentsFuncioTemps(l_comptador, 1) / 1000
            MatriuForcesEquivalentsReduidesFuncioTemps(l_comptador, 2) = MatriuDeForcesEquivalentsFuncioTemps(l_comptador, 2) / 1000
            MatriuForcesEquivalentsReduidesFuncioTemps(l_comptador, 3) = MatriuDeForcesEquivalentsFuncioTemps(l_comptador, 3) / 1000
            MatriuForcesEquivalentsReduidesFuncioTemps(l_comptador, 4) = MatriuDeForcesEquivalentsFuncioTemps(l_comptador, 4) / 1000

        Next

        GraficChild15.MatriuADibuixar = MatriuForcesEquivalentsReduidesFuncioTemps
        GraficChild15.VectorDeLlapissosLiniaGrafic = VectorLlapissosGrafiques2
        GraficChild15.VectorDeTitolsLlegenda = VectorTitols3
        GraficChild15.VectorBrushLlegenda = VectorBrushLlegenda2
        GraficChild15.Show()
        GraficChild15.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)

        ' Friction losses. This chart is configured last and shown but not drawn in this handler;
        ' Timer1 draws it once Load has returned.
        GraficChild1.FontDelTitol = New Font(New FontFamily("arial"), 20)
        GraficChild1.FontDeLesUnitats = New Font(New FontFamily("arial"), 14)
        GraficChild1.FontDelsNumerosDeLesUnitats = New Font(New FontFamily("arial"), 8)
        GraficChild1.PinzellDelTitol = Brushes.White
        GraficChild1.PinzellDeLesUnitats = Brushes.White
        GraficChild1.PinzellDelsNumerosDeLesUnitats = Brushes.White
        GraficChild1.LlapisDeLesLiniesDelsEixosPrincipals = l_llapis
        GraficChild1.LlapisDeLesLiniesXzeroiYzero = l_llapisvermell
        GraficChild1.LlapisDeLesLiniesDeDivisionsXiY = l_llapislightgray
        GraficChild1.LlapisDeLaLiniaDelGrafic = l_llapiscyan
        GraficChild1.Colordefons = Color.Black
        GraficChild1.MargeInferiorDelRecuadreDelGrafic = 0.15
        GraficChild1.MargeVerticalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild1.MargeEsquerraDelRecuadreDelGrafic = 0.15
        GraficChild1.MargeHoritzontalQueOcupaElRecuadreDelGrafic = 0.7
        GraficChild1.MargeVerticalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild1.MargeHoritzontalQueOcupaElGraficDinsDelRequadreDeDibuix = 0.7
        GraficChild1.TanPerUPerDefinirLaPosicioXDelTitol = 0.05
        GraficChild1.TanPerUPerDefinirLaPosicioYDelTitol = 0.94
        GraficChild1.TanPerUPerDefinirLaPosicioXDeLesUnitatsX = 0.9
        GraficChild1.TanPerUPerDefinirLaPosicioYDeLesUnitatsX = 0.15
        GraficChild1.TanPerUPerDefinirLaPosicioXDeLesUnitatsY = 0.05
        GraficChild1.TanPerUPerDefinirLaPosicioYDeLesUnitatsY = 0.88
        GraficChild1.TanPerUPerDefinirLalçadaDelTitol = 0.025
        GraficChild1.TanPerUPerDefinirLalçadaDeLesUnitatsXiY = 0.02
        GraficChild1.TanPerUPerDefinirLalçadaDelsValorsDeLesDivisionsXiY = 0.015
        GraficChild1.TitolDelGrafic = "PÈRDUES PER FREGAMENT"
        GraficChild1.TitolDeLeixX = "X [m]"
        GraficChild1.TitolDeLeixY = "P [KN]"

        ' The same two-column, divide-by-1000 copy as the other loss charts, with rows following
        ' MatriuPerduesFregament.
        ReDim MatriuPerduesFregamentReduides(UBound(MatriuPerduesFregament), 1)

        For l_comptador = 0 To UBound(MatriuPerduesFregament)
            MatriuPerduesFregamentReduides(l_comptador, 0) = MatriuPerduesFregament(l_comptador, 0)
            MatriuPerduesFregamentReduides(l_comptador, 1) = MatriuPerduesFregament(l_comptador, 1) / 1000
        Next

        GraficChild1.MatriuADibuixar = MatriuPerduesFregamentReduides
        GraficChild1.Show()
        ' Starts a one-shot timer of 20 ms. Timer1_Tick stops the timer before drawing, so
        ' GraficChild1 is drawn once after Load returns, at the parent's size at that moment.
        Timer1.Interval = 20
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Character code 112 is p and 113 is q: p moves focus to the total-losses chart and q to the
    ''' final-forces chart. The two tests are separate, a key can match at most one of them, and
    ''' every other key does nothing.
    ''' </summary>
    Private Sub MDIParent1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(112) Then
            GraficChild4.Focus()
        End If

        If e.KeyChar = Chr(113) Then
            GraficChild7.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Redraws each chart that holds focus at its own current Width and Height, after handing it
    ''' its scaled matrix field again. ContainsFocus is checked on each of the thirteen drawn charts
    ''' separately, so nothing is redrawn when focus is elsewhere. Flags 1 to 8 map to GraficChild1
    ''' to GraficChild8, flag 9 to GraficChild11, and flags 10 to 13 to GraficChild12 to
    ''' GraficChild15. Timer2_Tick also calls this directly, and sender and e are never read.
    ''' </summary>
    Sub MDIParent1_MdiChildActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        Dim l_amplada1, l_amplada2, l_amplada3, l_amplada4, l_amplada5, l_amplada6, l_amplada7, l_amplada8, l_amplada9, l_amplada10, l_amplada11, l_amplada12, l_amplada13 As Long
        Dim L_alçada1, L_alçada2, L_alçada3, L_alçada4, L_alçada5, L_alçada6, L_alçada7, L_alçada8, L_alçada9, L_alçada10, L_alçada11, L_alçada12, L_alçada13 As Long
        Dim VolsDibuixar1, VolsDibuixar2, VolsDibuixar3, VolsDibuixar4, VolsDibuixar5, VolsDibuixar6, VolsDibuixar7, VolsDibuixar8, VolsDibuixar9, VolsDibuixar10, VolsDibuixar11, VolsDibuixar12, VolsDibuixar13 As Boolean
        Dim MatriuADibuixar1(1, 1) As Double
        Dim MatriuADibuixar2(1, 1) As Double
        Dim MatriuADibuixar3(1, 1) As Double
        Dim MatriuADibuixar4(1, 1) As Double
        Dim MatriuADibuixar5(1, 1) As Double
        Dim MatriuADibuixar6(1, 1) As Double
        Dim MatriuADibuixar7(1, 1) As Double
        Dim MatriuADibuixar8(1, 1) As Double
        Dim MatriuADibuixar9(1, 1) As Double
        Dim MatriuADibuixar10(1, 1) As Double
        Dim MatriuADibuixar11(1, 1) As Double
        Dim MatriuADibuixar12(1, 1) As Double
        Dim MatriuADibuixar13(1, 1) As Double


        ' All flags are read before the first redraw, so the set of charts redrawn in this pass is
        ' fixed on entry.
        VolsDibuixar1 = GraficChild1.ContainsFocus
        VolsDibuixar2 = GraficChild2.ContainsFocus
        VolsDibuixar3 = GraficChild3.ContainsFocus
        VolsDibuixar4 = GraficChild4.ContainsFocus
        VolsDibuixar5 = GraficChild5.ContainsFocus
        VolsDibuixar6 = GraficChild6.ContainsFocus
        VolsDibuixar7 = GraficChild7.ContainsFocus
        VolsDibuixar8 = GraficChild8.ContainsFocus
        VolsDibuixar9 = GraficChild11.ContainsFocus
        VolsDibuixar10 = GraficChild12.ContainsFocus
        VolsDibuixar11 = GraficChild13.ContainsFocus
        VolsDibuixar12 = GraficChild14.ContainsFocus
        VolsDibuixar13 = GraficChild15.ContainsFocus


        If VolsDibuixar1 = True Then

            ' The local array starts as its own 2 by 2 array but is replaced by a reference to the
            ' field. The chart therefore gets the current MatriuPerduesFregamentReduides, not
            ' local zeros.
            MatriuADibuixar1 = MatriuPerduesFregamentReduides
            ' Width and Height are the chart's current outer size, so a maximized chart is redrawn
            ' at its real size rather than at the 1590 by 750 used in Load.
            l_amplada1 = GraficChild1.Width
            L_alçada1 = GraficChild1.Height
            GraficChild1.MatriuADibuixar = MatriuADibuixar1
            GraficChild1.DibuixarMatriu(l_amplada1, L_alçada1)

        End If

        ' Every remaining block follows the same pattern: hand over the chart's field, then draw
        ' at its current size.
        If VolsDibuixar2 = True Then

            MatriuADibuixar2 = MatriuPerduesInstantaniesReduides
            l_amplada2 = GraficChild2.Width
            L_alçada2 = GraficChild2.Height
            GraficChild2.MatriuADibuixar = MatriuADibuixar2
            GraficChild2.DibuixarMatriu(l_amplada2, L_alçada2)
        End If

        If VolsDibuixar3 = True Then

            MatriuADibuixar3 = MatriuPerduesDiferidesReduides
            l_amplada3 = GraficChild3.Width
            L_alçada3 = GraficChild3.Height
            GraficChild3.MatriuADibuixar = MatriuADibuixar3
            GraficChild3.DibuixarMatriu(l_amplada3, L_alçada3)
        End If

        If VolsDibuixar4 = True Then

            MatriuADibuixar4 = MatriuPerduesTotalsReduides
            l_amplada4 = GraficChild4.Width
            L_alçada4 = GraficChild4.Height
            GraficChild4.MatriuADibuixar = MatriuADibuixar4
            GraficChild4.DibuixarMatriu(l_amplada4, L_alçada4)
        End If

        If VolsDibuixar5 = True Then

            MatriuADibuixar5 = MatriuForcesRemanentsDespresFregamentReduides
            l_amplada5 = GraficChild5.Width
            L_alçada5 = GraficChild5.Height
            GraficChild5.MatriuADibuixar = MatriuADibuixar5
            GraficChild5.DibuixarMatriu(l_amplada5, L_alçada5)

        End If

        If VolsDibuixar6 = True Then

            MatriuADibuixar6 = MatriuForcesRemanentsDespresFregiPenetracioFalquesReduides
            l_amplada6 = GraficChild6.Width
            L_alçada6 = GraficChild6.Height
            GraficChild6.MatriuADibuixar = MatriuADibuixar6
            GraficChild6.DibuixarMatriu(l_amplada6, L_alçada6)
        End If

        If VolsDibuixar7 = True Then

            MatriuADibuixar7 = MatriuForcesRemanentsFinalsReduides
            l_amplada7 = GraficChild7.Width
            L_alçada7 = GraficChild7.Height
            GraficChild7.MatriuADibuixar = MatriuADibuixar7
            GraficChild7.DibuixarMatriu(l_amplada7, L_alçada7)
        End If

        If VolsDibuixar8 = True Then

            MatriuADibuixar8 = MatriuForcesEquivalentsReduides
            l_amplada8 = GraficChild8.Width
            L_alçada8 = GraficChild8.Height
            GraficChild8.MatriuADibuixar = MatriuADibuixar8
            GraficChild8.DibuixarMatriu(l_amplada8, L_alçada8)
        End If
        ' Flag 9 belongs to GraficChild11, the stress chart, not to GraficChild9.
        If VolsDibuixar9 = True Then

            MatriuADibuixar9 = MatriuTanPerUfpkReduida
            l_amplada9 = GraficChild11.Width
            L_alçada9 = GraficChild11.Height
            GraficChild11.MatriuADibuixar = MatriuADibuixar9
            GraficChild11.DibuixarMatriu(l_amplada9, L_alçada9)
        End If

        ' From here on the flag number is two below the chart number: flag 10 is GraficChild12,
        ' with the four-column loss comparison.
        If VolsDibuixar10 = True Then

            MatriuADibuixar10 = MatriuPerduesInstPerduesDifPerduesTotalsReduides
            l_amplada10 = GraficChild12.Width
            L_alçada10 = GraficChild12.Height
            GraficChild12.MatriuADibuixar = MatriuADibuixar10
            GraficChild12.DibuixarMatriu(l_amplada10, L_alçada10)
        End If

        ' Flag 11 is GraficChild13, which gets the five-column remaining-force matrix.
        If VolsDibuixar11 = True Then

            MatriuADibuixar11 = MatriuForcesTotalsFuncioTemps
            l_amplada11 = GraficChild13.Width
            L_alçada11 = GraficChild13.Height
            GraficChild13.MatriuADibuixar = MatriuADibuixar11
            GraficChild13.DibuixarMatriu(l_amplada11, L_alçada11)
        End If

        If VolsDibuixar12 = True Then

            MatriuADibuixar12 = MatriuPerduesTotalsFuncioTemps
            l_amplada12 = GraficChild14.Width
            L_alçada12 = GraficChild14.Height
            GraficChild14.MatriuADibuixar = MatriuADibuixar12
            GraficChild14.DibuixarMatriu(l_amplada12, L_alçada12)
        End If

        ' Flag 13 is GraficChild15, the last chart, which gets the equivalent forces over time.
        If VolsDibuixar13 = True Then

            MatriuADibuixar13 = MatriuForcesEquivalentsReduidesFuncioTemps
            l_amplada13 = GraficChild15.Width
            L_alçada13 = GraficChild15.Height
            GraficChild15.MatriuADibuixar = MatriuADibuixar13
            GraficChild15.DibuixarMatriu(l_amplada13, L_alçada13)
        End If
    End Sub

    ''' <summary>
    ''' Draws GraficChild1 once, queued at the end of Load. The size is recomputed from the parent's
    ''' current Width and Height by the same rule as Load, so a 1920 by 1050 parent gives 1910 by
    ''' 750.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Pot ser que haguem canviat la resolució de pantalla
        Dim l_Estalviador As Double
        Dim l_AlturaPantalla As Double
        Dim l_AmpladaPantalla As Double

        l_AlturaPantalla = Height
        l_AmpladaPantalla = Width
        l_Estalviador = l_AlturaPantalla / 1.4

        ' Stopping the timer first makes the handler run once per Start; without it, the chart
        ' would be redrawn every 20 ms.
        Timer1.Stop()
        GraficChild1.DibuixarMatriu(l_AmpladaPantalla - 10, l_Estalviador)
    End Sub


    ''' <summary>
    ''' Activating a child (Focus does not activate an MDI child on Mono) brings it to the front.
    ''' MdiChildActivate then redraws that child at its current size.
    ''' </summary>
    Private Sub PèrduesDesprésFregamentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PèrduesDesprésFregamentToolStripMenuItem.Click
        GraficChild1.Activate()
    End Sub

    Private Sub PèrduesInstantàniesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PèrduesInstantàniesToolStripMenuItem.Click
        GraficChild2.Activate()
    End Sub
    Private Sub PèrduesDiferidesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PèrduesDiferidesToolStripMenuItem.Click
        GraficChild3.Activate()
    End Sub
    Private Sub PèrduesTotalsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PèrduesTotalsToolStripMenuItem.Click
        GraficChild4.Activate()
    End Sub
    ''' <summary>
    ''' PèrduesInstantàniesToolStripMenuItem1 opens the three-curve comparison chart GraficChild12,
    ''' not GraficChild2, which the item without the 1 opens.
    ''' </summary>
    Private Sub PèrduesInstantàniesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PèrduesInstantàniesToolStripMenuItem1.Click
        GraficChild12.Activate()
    End Sub
    Private Sub ForcesRemanentsDesprésDelFregamentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForcesRemanentsDesprésDelFregamentToolStripMenuItem.Click
        GraficChild5.Activate()
    End Sub
    ''' <summary>
    ''' Opens GraficChild6, the chart built from the remaining forces after friction and wedge
    ''' penetration.
    ''' </summary>
    Private Sub ForcesRemanentsDesprésFregamentIPenetracióFalquesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForcesRemanentsDesprésFregamentIPenetracióFalquesToolStripMenuItem.Click
        GraficChild6.Activate()
    End Sub
    Private Sub ForcesRemanentsFinalsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForcesRemanentsFinalsToolStripMenuItem.Click
        GraficChild7.Activate()
    End Sub
    Private Sub ForcesEquivalentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForcesEquivalentsToolStripMenuItem.Click
        GraficChild8.Activate()
    End Sub
    ''' <summary>
    ''' Opens GraficChild13, the four-curve chart of remaining forces over time.
    ''' </summary>
    Private Sub ForcesRemanentsEnFuncióDelTempsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForcesRemanentsEnFuncióDelTempsToolStripMenuItem.Click
        GraficChild13.Activate()
    End Sub

    Private Sub PèrduesTotalsEnFuncióDelTempsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PèrduesTotalsEnFuncióDelTempsToolStripMenuItem.Click
        GraficChild14.Activate()
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem3 opens the tendon stress chart GraficChild11.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        GraficChild11.Activate()
    End Sub

    Private Sub ForcesEquivalentsEnFuncióDelTempsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForcesEquivalentsEnFuncióDelTempsToolStripMenuItem.Click
        GraficChild15.Activate()
    End Sub

    ''' <summary>
    ''' Creates a fresh report form on each click and shows it modally, so the charts cannot be used
    ''' until it closes. A form shown with ShowDialog is not disposed when it closes, so it is
    ''' disposed here right after ShowDialog returns. Assigning the WithEvents field attaches the
    ''' FormClosed and FormClosing handlers to this new instance.
    ''' </summary>
    Private Sub GenerarInformeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerarInformeToolStripMenuItem.Click
        FrmInformeFinal = New FrmInformeFinal
        FrmInformeFinal.ShowDialog()
        FrmInformeFinal.Dispose()
    End Sub

    ''' <summary>
    ''' Runs while the report is closing, before ShowDialog returns. It restores the default cursor
    ''' and starts Timer2, so the focused chart is redrawn about 20 ms later rather than inside this
    ''' handler.
    ''' </summary>
    Private Sub FrmInformeFinal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmInformeFinal.FormClosed
        Me.Cursor = Cursors.Default
        Timer2.Interval = 20
        Timer2.Start()
    End Sub

    Private Sub FrmInformeFinal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmInformeFinal.FormClosing
    End Sub

    ''' <summary>
    ''' Stops itself first, like Timer1, so the redraw runs once per closed report. It passes its
    ''' own sender and e, which MDIParent1_MdiChildActivate does not read.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        MDIParent1_MdiChildActivate(sender, e)
    End Sub

    ''' <summary>
    ''' Calls ObrirPDF. Button4's position is set only once, in MDIParent1_Load.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ObrirPDF()
    End Sub
End Class
