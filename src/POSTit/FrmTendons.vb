' Lets the user place the points of a post-tensioning tendon profile along the beam's spans, then
' opens the geometric charts and the calculation. On load it sizes its controls in proportion to
' the form and fills DataSet31 from the database. On closing it deletes every row of the Punts
' table and writes that deletion back. Mouse moves pick the nearest point for the current tool,
' and a left click opens FrmAfegirPunt or FrmEsborrarEditar. Those dialogs' FormClosing handlers
' change the module-level point collection, and their FormClosed handlers start Timer1 for a
' one-shot redraw. The three mode flags are set by the radio buttons or their menu items and
' cleared by a right click or Esc, while Button1 asks for the tensioning data before it starts the
' calculation.
Option Explicit On

Imports System.Math
Imports System.Convert
Imports Microsoft.Office.Interop

Imports ClasseFrmSeccions

Public Class FrmTendons

    ''' <summary>
    ''' Graphics object taken from the form when the instance is built, and released in
    ''' FrmTendons_Disposed.
    ''' </summary>
    Dim Grafic As Graphics = Me.CreateGraphics()
    ''' <summary>
    ''' Set to True in FrmTendons_Load; nothing in this class sets it back to False.
    ''' </summary>
    Public m_FrmTendonsObert As Boolean = False
    ''' <summary>
    ''' Tool mode flags. Each RadioButton CheckedChanged handler sets exactly one of the three to
    ''' True, and a right click or Esc clears all of them. FrmTendons_MouseMove and
    ''' FrmTendons_MouseClick branch on these flags.
    ''' </summary>
    Public m_VolemAfegirPunt As Boolean = False
    Public m_VolemEsborrarPunt As Boolean = False
    Public m_VolemEditarPunt As Boolean = False
    ''' <summary>
    ''' Zero-based index written by FrmTendons_MouseMove. In edit or delete mode it is a row of
    ''' DataGridView2. In add mode it is a discretisation point within the span under the cursor.
    ''' </summary>
    Public m_PuntSeleccionat As Integer
    ''' <summary>
    ''' Copied from FrmDadesTendo when that dialog closes. While it is False, Button1 opens the data
    ''' dialog instead of preparing the calculation.
    ''' </summary>
    Public m_DadesTesatTotAcceptat As Boolean = False

    Private Sub FrmTendons_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        If Grafic IsNot Nothing Then Grafic.Dispose()

    End Sub

    Private Sub FrmTendons_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Runs every time the form regains focus, such as after FrmDadesTendo closes, so Button1
        ' is enabled as soon as the data is accepted. Nothing here disables it again.
        If m_DadesTesatTotAcceptat = True Then Button1.Enabled = True

    End Sub

    Private Sub FrmTendons_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim i As Integer

        Dim Tabelita As New DataTable

        ' Tabelita is pointed at the typed Punts table, so the empty table created on the line
        ' above is not used.
        Tabelita = DataSet31.Punts

        Dim fila As DataRowCollection = Tabelita.Rows

        Dim n As Integer = fila.Count

        ' Rows loaded by Fill are Unchanged, so Delete only marks them as Deleted. The rows stay
        ' in the collection, and the indexes remain valid while the loop runs.
        For i = 0 To n - 1
            fila(i).Delete()
        Next

        ' HasChanges is True once any row has been marked, so an empty table makes no database
        ' call. Otherwise Update sends the deletions through the adapter, and the stored Punts
        ' table ends up empty.
        If DataSet31.HasChanges = True Then
            OleDbDataAdapter1.Update(DataSet31)
        End If

    End Sub

    ''' <summary>
    ''' Every size and position is a fraction of the form's Size at load time, so the layout follows
    ''' whatever size the form has then.
    ''' </summary>
    Private Sub FrmTendons_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Mida0, LocalitzacioPanel1 As Point
        Dim Mida1, MidaDataGridView2 As Size
        Dim RemYmedY, LOC1, LOC2 As Point
        Dim LOC3, LOC4 As Point
        Dim LOC5, LOC6 As Point
        Dim LOC7, LOC8 As Point
        Dim LOC9, LOC10 As Point
        Dim Ample, Alt As Double

        m_FrmTendonsObert = True

        ' Button7_Click swaps these two module flags back when the user returns to FrmPrincipal.
        MdlPrincipal.m_FormulariTendonsActivat = True
        MdlPrincipal.m_FormulariPrincipalActivat = False

        Ample = Size.Width
        Alt = Size.Height


        ' For a form 750 wide and 600 tall, Panel1 is 740 by 273 (600 / 2.2 = 272.7, rounded).
        Mida1.Height = CInt(Alt / 2.2)
        Mida1.Width = CInt(Ample - 10)

        ' Ample / Ample is 1, so the panel sits one pixel from the left edge and halfway down the
        ' form (Y = 300 for a height of 600).
        RemYmedY.X = CInt(Ample / Ample)
        RemYmedY.Y = CInt(Alt / 2)

        Panel1.Size = Mida1
        Panel1.Location = RemYmedY

        ' For 750 by 600 the grid is 458 wide (CInt rounds 457.5 to the even 458) and 180 tall,
        ' placed at (4, 44).
        MidaDataGridView2.Height = CInt(0.3 * Alt)
        MidaDataGridView2.Width = CInt(0.61 * Ample)

        Mida0.X = CInt(0.005 * Ample)
        Mida0.Y = CInt(0.073 * Alt)

        DataGridView2.Size = MidaDataGridView2
        DataGridView2.Location = Mida0

        ' Fill appends rows, so the dataset is cleared first to keep reloads from duplicating
        ' them.
        DataSet31.Clear()

        OleDbDataAdapter1.Fill(DataSet31)

        ' Button7, Button1 and Button2 sit 80 pixels apart, ending at 0.91 of the width. For a
        ' width of 750 they land at X = 522, 602 and 682. Like the other controls of Panel1, their Y
        ' is measured from the top of the panel.
        LOC1.X = CInt(0.91 * Ample - 80)
        LOC1.Y = CInt(0.385 * Alt)

        Button1.Location = LOC1

        LOC2.X = CInt(0.91 * Ample)
        LOC2.Y = CInt(0.385 * Alt)

        Button2.Location = LOC2

        'PANEL1

        'AFEGIR PUNT

        LOC3.X = CInt(0.005 * Ample)
        ' The three radio buttons share one row, 40 pixels apart. For a height of 800 their Y is
        ' 0.08 * 800 - 50 = 14, and their X values are 4, 44 and 84 for a width of 750.
        LOC3.Y = CInt(0.08 * Alt - 50)

        RadioButton1.Location = LOC3

        'ESBORRAR PUNT

        LOC4.X = LOC3.X + 40
        LOC4.Y = CInt(0.08 * Alt - 50)

        RadioButton2.Location = LOC4

        'EDITAR PUNT

        LOC5.X = LOC4.X + 40
        LOC5.Y = CInt(0.08 * Alt - 50)

        RadioButton3.Location = LOC5

        LOC7.X = LOC1.X - 80
        LOC7.Y = CInt(0.385 * Alt)

        Button7.Location = LOC7

        ' Button3 follows 160 pixels after RadioButton3, and Button8 comes 40 pixels after
        ' Button3, on the same row.
        LOC6.X = LOC5.X + 160
        LOC6.Y = CInt(0.08 * Alt - 50)

        Button3.Location = LOC6

        LOC8.X = LOC6.X + 40
        LOC8.Y = CInt(0.08 * Alt - 50)

        Button8.Location = LOC8

        ' Button4 is anchored 50 pixels from the form's right edge rather than following the
        ' radio-button row.
        LOC9.X = CInt(Ample - 50)
        LOC9.Y = CInt(0.08 * Alt - 50)

        Button4.Location = LOC9

        ' Only the spans are drawn here. The points and the tendon trace are added by
        ' FrmTendons_Paint.
        DibuixarTot(Trams)


    End Sub

    '----------------------- FORMULARI COMPLEMENTARI PRIMER  -----------------------------------

    '############################ FORMULARI MATERIALS ... #######################################

    Public WithEvents FrmMaterials As FrmMaterials.FrmMaterial

    '############################ FORMULARI SECCIONS ... ########################################

    Public WithEvents FrmSeccions As FrmSeccions


    '########################### FORMULARI AFEGIR PUNT i EDITAR PUNT ############################

    Public WithEvents FrmAfegirPunt As FrmAfegirPunt

    '########################### FORMULARI ESBORRAR PUNT i EDITAR PUNT ############################

    Public WithEvents FrmEsborrarEditar As FrmEsborrarEditar

    '########################### FORMULARI GRAFIQUES GEOMETRIQUES #################################

    Public WithEvents FrmGrafiquesGeometriques As FrmGrafiquesGeometriques

    '########################### FORMULARI DADES DEL TENDÓ #########################################

    Public WithEvents FrmDadesTendo As FrmDadesTendo

    '############################# FORMULARI DADES DEL PROGRAMA #####################################

    Public WithEvents FrmDadesPrograma As FrmDadesPrograma

    '############################### FORMULARI DE CÀLCUL ############################################

    Public WithEvents FrmEspera As FrmEspera

    '############################### FORMULARI DE RESULTATS #########################################

    Public WithEvents FrmResultats As MDIParent1


    Private Sub FrmMaterials_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmMaterials.FormClosed

        Dim NumTrams As Integer

        ' If counting the spans throws, the redraw is skipped silently. With zero spans nothing is
        ' redrawn either.
        Try
            NumTrams = CInt(Trams.ComptarNumeroDeTrams)
        Catch ex As Exception
            Exit Sub
        End Try

        If NumTrams > 0 Then
            ' Starting the timer instead of drawing directly moves the redraw to the Tick, which
            ' runs only after this handler and the dialog's closing have returned.
            Timer1.Interval = 20
            Timer1.Start()
        End If

    End Sub

    ''' <summary>
    ''' As in FrmPrincipal, the dialog's collections are copied back only when it was accepted, so
    ''' that a steel added here can be chosen in the post-tensioning data.
    ''' </summary>
    Private Sub FrmMaterials_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmMaterials.FormClosing

        If FrmMaterials.m_TotEstaAcceptat Then
            AssignarColeccioDeFormigons(FrmMaterials.ClasseFormigo, ClasseFormigo)
            AssignarColeccioDeAcerActius(FrmMaterials.ClasseAcerActiu, ClasseAcerActiu)
            AssignarColeccioDeAcerPassiu(FrmMaterials.ClasseAcerPassiu, ClasseAcerPassiu)
        End If

    End Sub

    Private Sub FrmMaterials_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmMaterials.Load

        ' The module's material collections are copied into the dialog before OmplirTotsElsListBox
        ' runs, so the list boxes show the current materials.
        AssignarColeccioDeFormigons(ClasseFormigo, FrmMaterials.ClasseFormigo)
        AssignarColeccioDeAcerActius(ClasseAcerActiu, FrmMaterials.ClasseAcerActiu)
        AssignarColeccioDeAcerPassiu(ClasseAcerPassiu, FrmMaterials.ClasseAcerPassiu)
        FrmMaterials.OmplirTotsElsListBox()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Closes this form and then FrmPrincipal, which ends the session from either window.
        Close()
        FrmPrincipal.Close()

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        m_FormulariPrincipalActivat = True
        m_FormulariTendonsActivat = False

        ' Focus goes back to FrmPrincipal. The grid rows and the in-memory points are emptied
        ' here, and FrmTendons_FormClosing then empties the stored Punts table, so no point
        ' remains after leaving this form.
        FrmPrincipal.Select()
        EsborrarFilesDelDataGridView2()
        BuidarColeccioPuntsDinsTram()

        DibuixarTot(Trams)

        Close()


    End Sub

    ''' <summary>
    ''' Everything is drawn through CreateGraphics, which a repaint erases (on Mono the form comes
    ''' up blank), so the beam, the points and the tendon are drawn again whenever it repaints.
    ''' </summary>
    Private Sub FrmTendons_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        DibuixarTot(Trams)
        DibuixarTotsElsPunts()
        DibuixarTraçatDelsTendons()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Stopping first makes each Start a single redraw, whatever interval was set.
        Timer1.Stop()

        DibuixarTot(Trams)
        DibuixarTotsElsPunts()
        DibuixarTraçatDelsTendons()


    End Sub

    Private Sub TancaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TancaToolStripMenuItem.Click

        Close()
        FrmPrincipal.Close()

    End Sub

    Private Sub DefinirMaterialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefinirMaterialsToolStripMenuItem.Click
        ' A new dialog is created on each use, and assigning it to the WithEvents field attaches
        ' the load and closing handlers above.
        FrmMaterials = New FrmMaterials.FrmMaterial
        FrmMaterials.Text = "WinPOST - MATERIALS"
        FrmMaterials.ShowDialog()
    End Sub

    Private Sub AfegirPuntToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfegirPuntToolStripMenuItem.Click
        ' Calls the handler directly, so the add mode is set while RadioButton1 itself stays
        ' unchecked.
        RadioButton1_CheckedChanged(sender, e)
    End Sub

    Private Sub FrmAfegirPunt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmAfegirPunt.FormClosed

        ' FormClosed is raised after FormClosing, so the grid is refilled from a collection that
        ' already holds any point just added.
        Timer1.Interval = 20
        Timer1.Start()
        EsborrarFilesDelDataGridView2()
        OmplirDataGridView2()

    End Sub

    Private Sub FrmAfegirPunt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmAfegirPunt.FormClosing

        Dim x, y, z As Double
        Dim NumeroDeTram As Integer

        ' A cancelled dialog leaves the collection untouched, but FormClosed still redraws.
        If FrmAfegirPunt.m_EsTotAcceptat = False Then Exit Sub

        ' TextBox2 holds the one-based span number, so one is subtracted for the collection index.
        ' Val reads the leading number of each text.
        NumeroDeTram = CInt(Val(FrmAfegirPunt.TextBox2.Text))
        x = Val(FrmAfegirPunt.TextBox3.Text)
        y = Val(FrmAfegirPunt.TextBox4.Text)
        ' The value typed in TextBox5 is divided by 100 before it is stored, so 25 becomes 0.25.
        z = Val(FrmAfegirPunt.TextBox5.Text) / 100
        ' TextBox6 is stored with its sign flipped, and the second coordinate is always 0.
        PuntDinsTram.AfegirPunt(x, 0, y, -Val(FrmAfegirPunt.TextBox6.Text), z, Trams.EntrarDinsDelComponentDeLaColeccio(NumeroDeTram - 1))

        ' Sorting runs after the insertion and before FormClosed refills DataGridView2 from the
        ' collection.
        OrdenarClassePuntsDinsTram()

    End Sub

    Private Sub FrmEsborraEditar_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmEsborrarEditar.FormClosed

        Timer1.Interval = 20
        Timer1.Start()

    End Sub

    Private Sub FrmEsborrarEditar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmEsborrarEditar.FormClosing

        Dim x, y, z, PuntY As Double
        Dim NumeroDeTram, NumPunt As Integer
        Dim Tram As New ClasseTram.CTram
        Dim Longitud As Double

        If FrmEsborrarEditar.m_TotAcceptat = False Then Exit Sub

        ' TextBox7 shows the one-based point number. Deletion passes it to
        ' EsborrarPuntDeLaColeccio as typed, while the edit branch passes it less one.
        If FrmEsborrarEditar.m_EstemEditant = False Then
            NumPunt = CInt(Val(FrmEsborrarEditar.TextBox7.Text))
            EsborrarPuntDeLaColeccio(NumPunt)
        ElseIf FrmEsborrarEditar.m_EstemEditant = True Then
            NumPunt = CInt(Val(FrmEsborrarEditar.TextBox7.Text))
            x = Val(FrmEsborrarEditar.TextBox3.Text)
            y = Val(FrmEsborrarEditar.TextBox4.Text)
            PuntY = Val(FrmEsborrarEditar.TextBox6.Text)
            z = Val(FrmEsborrarEditar.TextBox5.Text) / 100
            NumeroDeTram = CInt(Val(FrmEsborrarEditar.TextBox2.Text))
            Tram = Trams.EntrarDinsDelComponentDeLaColeccio(NumeroDeTram - 1)
            ' TextBox6 gets the same sign flip as when a point is added, and TextBox5 the same
            ' division by 100.
            EditarPuntDeLaColeccio(NumPunt - 1, x, y, z, -PuntY, Tram)
        End If

    End Sub

    Private Sub EsborrarPuntToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsborrarPuntToolStripMenuItem.Click
        RadioButton2_CheckedChanged(sender, e)
    End Sub

    Private Sub EditarPuntToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarPuntToolStripMenuItem.Click
        RadioButton3_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Converts the click from pixels to a position along the spans, using the same chain as
    ''' FrmTendons_MouseMove. It then opens the dialog for the active mode.
    ''' </summary>
    Private Sub FrmTendons_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        Dim X, Y, YY, YPrimaX, YPrimaY, YY0, XX0, YPrimaYY0 As Double
        Dim XPrimaX, XPrimaY, XPrimaXX0 As Double
        Dim x00, Y00, XX00, YY00, VX, VY, XXPrima, YYPrima As Double
        Dim Ample, Alt, XdibuixTram As Double
        Dim TramQueLiPertoca, OrdenDelPunt As Integer
        Dim NumPunt As Integer
        Dim i, NumTrams As Integer
        Dim HMaxTrams, LlargATotsElsTrams, AmpleMaxTrams As Double
        Dim HTram, LlargTram As Double
        Dim stotram, XdibuixPunt As Double
        Dim XPunt, YPunt, PuntY As Double
        Dim PreuDeLaX As Double

        ' A middle click takes this empty branch and then carries on like a left click. A right
        ' click leaves every mode and redraws.
        If e.Button = MouseButtons.Middle Then

        ElseIf e.Button = MouseButtons.Right Then

            ' The radio buttons are unchecked before the flags are cleared. Unchecking raises
            ' CheckedChanged, which sets a mode flag again, so the order matters.
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            m_VolemAfegirPunt = False
            m_VolemEditarPunt = False
            m_VolemEsborrarPunt = False
            Me.Cursor = Cursors.Default
            DibuixarTot(Trams)
            DibuixarTotsElsPunts()
            DibuixarTraçatDelsTendons()
            Exit Sub

        End If

        ' Unchecking raises CheckedChanged for whichever button was checked, and that handler sets
        ' its mode again. The flags tested below therefore still hold the chosen tool.
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False

        NumTrams = CInt(Trams.ComptarNumeroDeTrams)

        ' The loop totals the span lengths for the horizontal scale and keeps the tallest span for
        ' the vertical one. HMaxTrams starts at 0, so it never goes below 0.
        LlargATotsElsTrams = 0.0

        For i = 0 To NumTrams - 1

            LlargATotsElsTrams = LlargATotsElsTrams + Trams.EntrarDinsDelComponentDeLaColeccio(i).Longitud
            ' Kind 5 takes its height from K2, kind 6 uses a fixed 0.3, and every other kind uses
            ' K3, each divided by 100.
            Select Case Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K1

                Case 5
                    HTram = Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K2 / 100
                Case 6
                    HTram = 0.3
                Case Else
                    HTram = Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K3 / 100

            End Select


            If HTram > HMaxTrams Then HMaxTrams = HTram

        Next

        AmpleMaxTrams = LlargATotsElsTrams
        HMaxTrams = HMaxTrams

        ' The horizontal pixel extent comes from FrmPrincipal's width, while the vertical one
        ' comes from this form's height.
        XX0 = FrmPrincipal.Size.Width
        YY0 = Size.Height

        ' These constants must stay equal to the ones in FrmTendons_MouseMove.
        XPrimaXX0 = 0.52                    'MARGE Dret
        YPrimaYY0 = 0.05                'MARGE Superior
        PuntY = 0.9                     'MARGE Inferior
        XXPrima = 0.4
        YYPrima = 0.3

        YPrimaY = 0.9                      'MARGE Esquerra


        VX = 1.0 - XPrimaXX0 - XXPrima   'Amplada del rectangle de dibuix
        VY = 1.0 - YPrimaYY0 - PuntY     'Alçada del rectangle de dibuix

        X = AmpleMaxTrams    'Amplada màxima dels trams
        Y = HMaxTrams      'Alçada màxima dels trams

        ' This chain of formulas must match the one in FrmTendons_MouseMove, and the mapping used
        ' by the drawing routines (DibuixarPunt: the beam length over 0.9 and 0.9, and the width
        ' of FrmPrincipal), or clicks map to the wrong place. For spans totalling 22: XdibuixTram
        ' = 24.444, x00 = 27.160, XPrimaX = -2.580.
        YY = Y / YYPrima                      'Alçada bastida per a dibuxar

        XdibuixTram = X / PuntY                        'Amplada bastida per a dibuixar

        x00 = XdibuixTram / PuntY                        'Amplada amb la que es partirà per dimensionar

        Y00 = YY / PuntY                        'Alçada amb la que es partirà per dimensionar


        XPrimaX = (-YPrimaYY0 * x00) - (((x00 * PuntY) - X) / 2)

        ' For a tallest span of 0.6, YY = 2 and Y00 = 2.222, so YPrimaY = -1.156 + 0.556 = -0.600
        ' and YY00 = 1.622.
        YPrimaY = (-XPrimaXX0 * Y00) - (((Y00 * XXPrima) - YY) / 2)

        XX00 = XPrimaX + x00
        YY00 = YPrimaY + Y00

        X = e.X
        Y = e.Y

        ' PreuDeLaX is then used as a position along the whole beam: QuinTramPertany finds the
        ' span that holds it.
        PreuDeLaX = MdlPrincipal.TransformarXPrimaEnX(X, XX00, XPrimaX, XX0)
        YPrimaYY0 = MdlPrincipal.TransformarYprimaEnY(Y, YY00, YPrimaY, YY0)

        ' The span index is zero-based. It is shown as TramQueLiPertoca + 1 and used directly as a
        ' collection index.
        TramQueLiPertoca = MdlPrincipal.QuinTramPertany(PreuDeLaX)
        OrdenDelPunt = MdlPrincipal.QuinSubtramPertany(m_PartsADividirElsTrams, PreuDeLaX, TramQueLiPertoca)

        XPunt = Trams.EntrarDinsDelComponentDeLaColeccio(TramQueLiPertoca).Longitud
        ' The click snaps to the nearest subdivision of its span. For a span of 8 split into 10
        ' parts and subdivision 3, LlargTram = 2.4.
        LlargTram = XPunt / m_PartsADividirElsTrams * OrdenDelPunt


        If m_VolemAfegirPunt = True Then

            FrmAfegirPunt = New FrmAfegirPunt

            ' The add dialog is prefilled from the snapped position. In the example above,
            ' TextBox3 gets 2.4 and TextBox1 gets 2.4 / 8 * 100 = 30.
            FrmAfegirPunt.TextBox2.Text = CStr(TramQueLiPertoca + 1)
            FrmAfegirPunt.TextBox3.Text = LlargTram
            FrmAfegirPunt.TextBox1.Text = LlargTram / Trams.EntrarDinsDelComponentDeLaColeccio(TramQueLiPertoca).Longitud * 100
            ' The suggested ordinate is half of K3 divided by 100, so a K3 of 50 gives 0.25.
            FrmAfegirPunt.TextBox4.Text = (Trams.EntrarDinsDelComponentDeLaColeccio(TramQueLiPertoca).Seccio.K3 / 2) / 100

            FrmAfegirPunt.ShowDialog()

        ElseIf m_VolemEsborrarPunt = True Then

            FrmEsborrarEditar = New FrmEsborrarEditar
            ' The point used is the one FrmTendons_MouseMove last highlighted, not one computed
            ' from this click.
            NumPunt = m_PuntSeleccionat
            FrmEsborrarEditar.Text = "PUNT a ESBORRAR"
            FrmEsborrarEditar.Label1.Text = "Punt a esborrar"
            FrmEsborrarEditar.Button1.Text = "Esborrar"
            FrmEsborrarEditar.TextBox7.Text = CStr(NumPunt + 1)
            FrmEsborrarEditar.m_Punt = NumPunt
            FrmEsborrarEditar.ShowDialog()


        ElseIf m_VolemEditarPunt = True Then

            FrmEsborrarEditar = New FrmEsborrarEditar
            NumPunt = m_PuntSeleccionat
            FrmEsborrarEditar.Text = "PUNT a EDITAR"
            FrmEsborrarEditar.Label1.Text = "Punt a editar"
            FrmEsborrarEditar.Button1.Text = "Acceptar"
            ' Only edit mode unlocks the text boxes. In delete mode they stay read-only, and
            ' m_EstemEditant keeps its value as the form creates it.
            FrmEsborrarEditar.TextBox1.ReadOnly = False
            FrmEsborrarEditar.TextBox3.ReadOnly = False
            FrmEsborrarEditar.TextBox4.ReadOnly = False
            FrmEsborrarEditar.TextBox5.ReadOnly = False
            FrmEsborrarEditar.TextBox6.ReadOnly = False
            FrmEsborrarEditar.TextBox7.Text = CStr(NumPunt + 1)
            FrmEsborrarEditar.m_Punt = NumPunt
            FrmEsborrarEditar.m_EstemEditant = True
            FrmEsborrarEditar.ShowDialog()

        End If

        ' Runs after the modal dialog has returned, and also when no mode is active.
        DibuixarTraçatDelsTendons()

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on unchecking as well as checking, so this handler also runs when a
    ''' right click, Esc or a click clears the button. The menu items call it directly too.
    ''' </summary>
    Public Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        DibuixarTot(Trams)
        DibuixarTotsElsPunts()
        DibuixarTraçatDelsTendons()
        Me.Cursor = Cursors.Hand
        m_VolemAfegirPunt = True
        m_VolemEditarPunt = False
        m_VolemEsborrarPunt = False
        DibuixarTotsElsPunts()

    End Sub

    Public Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        DibuixarTot(Trams)
        DibuixarTotsElsPunts()
        DibuixarTraçatDelsTendons()
        Me.Cursor = Cursors.Hand
        m_VolemAfegirPunt = False
        m_VolemEditarPunt = False
        m_VolemEsborrarPunt = True


    End Sub

    Public Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        DibuixarTot(Trams)
        DibuixarTotsElsPunts()
        DibuixarTraçatDelsTendons()
        Me.Cursor = Cursors.Hand
        m_VolemAfegirPunt = False
        m_VolemEditarPunt = True
        m_VolemEsborrarPunt = False

    End Sub

    ''' <summary>
    ''' In edit or delete mode this highlights the grid row closest to the cursor. In add mode it
    ''' highlights where a new point would go.
    ''' </summary>
    Private Sub FrmTendons_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        Dim X, Y, YY, YPrimaX, YPrimaY, YY0, XX0, YPrimaYY0 As Double
        Dim XPrimaX, XPrimaY, XPrimaXX0 As Double
        Dim x00, Y00, XX00, YY00, VX, VY, XXPrima, YYPrima As Double
        Dim Ample, Alt, XdibuixTram As Double
        Dim TramQueLiPertoca, OrdenDelPunt As Integer
        Dim stot, LlargTram As Double
        Dim stotram, XdibuixPunt As Double
        Dim i, NumTrams As Integer
        Dim HMaxTrams, LlargATotsElsTrams, AmpleMaxTrams, HTram As Double
        Dim XPunt, YPunt, PuntY, PuntX As Double
        Dim Distancia As Double
        Dim DX, PuntYX As Double
        Dim TramSeleccionat As Integer
        Dim DistanciaAlPunt As Double
        ' A start far above any real distance ensures the first candidate is always taken.
        Dim DistanciaAlPuntMin As Double = 10 ^ 100
        Dim Punt As Integer
        Dim RepartDelsPunts As Double
        Dim m As Integer
        Dim n As Integer
        Dim QuantsTramsHiHa As Integer
        Dim PreuDeLaX, PreuDeLaRelX, DistPunts, YY00Max As Double
        Dim OrdenDelsPunts As Integer
        Dim z As Integer
        Dim SumatoriDeLlargs As Double
        Dim PreuY As Double
        Dim DistanciaX

        NumTrams = CInt(Trams.ComptarNumeroDeTrams)

        LlargATotsElsTrams = 0.0

        For i = 0 To NumTrams - 1

            LlargATotsElsTrams = LlargATotsElsTrams + Trams.EntrarDinsDelComponentDeLaColeccio(i).Longitud
            Select Case Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K1
                Case 5
                    HTram = Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K2 / 100
                Case 6
                    HTram = 0.3
                Case Else
                    HTram = Trams.EntrarDinsDelComponentDeLaColeccio(i).Seccio.K3 / 100
            End Select


            If HTram > HMaxTrams Then HMaxTrams = HTram

        Next

        AmpleMaxTrams = LlargATotsElsTrams
        HMaxTrams = HMaxTrams

        XX0 = FrmPrincipal.Size.Width
        YY0 = Size.Height

        XPrimaXX0 = 0.52                    'MARGE Dret
        YPrimaYY0 = 0.05                'MARGE Superior
        PuntY = 0.9                     'MARGE Inferior
        XXPrima = 0.4
        YYPrima = 0.3

        YPrimaY = 0.9                      'MARGE Esquerra

        VX = 1.0 - XPrimaXX0 - XXPrima   'Amplada del rectangle de dibuix
        VY = 1.0 - YPrimaYY0 - PuntY     'Alçada del rectangle de dibuix

        X = AmpleMaxTrams    'Amplada màxima dels trams
        Y = HMaxTrams      'Alçada màxima dels trams


        YY = Y / YYPrima
        XdibuixTram = X / PuntY
        x00 = XdibuixTram / PuntY
        Y00 = YY / PuntY

        XPrimaX = (-YPrimaYY0 * x00) - (((x00 * PuntY) - X) / 2)
        YPrimaY = (-XPrimaXX0 * Y00) - (((Y00 * XXPrima) - YY) / 2)
        XX00 = XPrimaX + x00
        YY00 = YPrimaY + Y00

        ' Each row's column 5 is compared with the cursor position along the beam. The strict test
        ' keeps the earlier row on a tie, and an empty grid leaves m_PuntSeleccionat as it was.
        If m_VolemEditarPunt = True Or m_VolemEsborrarPunt = True Then

            DistanciaAlPuntMin = 10 ^ 100

            X = e.X

            YY00Max = MdlPrincipal.TransformarYprimaEnY(0, YY00, YPrimaY, YY0)
            PreuDeLaRelX = MdlPrincipal.TransformarXPrimaEnX(X, XX00, XPrimaX, XX0)
            Punt = 0
            n = DataGridView2.Rows.Count

            For m = 0 To n - 1

                PreuY = CDbl(DataGridView2.Item(5, m).Value)
                DistanciaAlPunt = Abs(PreuDeLaRelX - PreuY)

                If DistanciaAlPunt < DistanciaAlPuntMin Then
                    m_PuntSeleccionat = m
                    DistanciaAlPuntMin = DistanciaAlPunt
                End If
            Next

            DibuixarTotsElsPuntsAmbPuntSeleccionat(m_PuntSeleccionat)

        End If

        If m_VolemAfegirPunt = True Then

            DistanciaAlPuntMin = 10 ^ 100

            X = e.X

            PreuDeLaRelX = MdlPrincipal.TransformarXPrimaEnX(X, XX00, XPrimaX, XX0)

            TramQueLiPertoca = MdlPrincipal.QuinTramPertany(PreuDeLaRelX)
            OrdenDelPunt = MdlPrincipal.QuinSubtramPertany(m_PartsADividirElsTrams, PreuDeLaRelX, TramQueLiPertoca)

            ' Punt is the count of discretisation points in the span under the cursor.
            Punt = CInt(Trams.EntrarDinsDelComponentDeLaColeccio(TramQueLiPertoca).EntrarDinsLaColeccioDePuntsDiscretitzacio.ComptarNumeroDePunts)
            PreuY = Trams.EntrarDinsDelComponentDeLaColeccio(TramQueLiPertoca).Longitud
            ' DistPunts is the snapped distance within that span, as in the click handler.
            DistPunts = PreuY / m_PartsADividirElsTrams * OrdenDelPunt
            SumatoriDeLlargs = 0.0

            ' This sums only the spans before the current one. For spans of 10, 12 and 9 with the
            ' cursor in the third, SumatoriDeLlargs = 22.
            For z = 0 To TramQueLiPertoca

                If z = TramQueLiPertoca Then

                    SumatoriDeLlargs = SumatoriDeLlargs

                ElseIf z < TramQueLiPertoca Then

                    SumatoriDeLlargs = SumatoriDeLlargs + Trams.EntrarDinsDelComponentDeLaColeccio(z).Longitud

                End If

            Next

            PreuDeLaX = DistPunts

            ' The nearest discretisation point is found by comparing its CoordenadaX with the
            ' in-span distance, not the whole-beam position.
            For n = 0 To Punt - 1
                PuntX = Trams.EntrarDinsDelComponentDeLaColeccio(TramQueLiPertoca).EntrarDinsLaColeccioDePuntsDiscretitzacio.EntrarDinsDelComponentDeLaColeccio(n).CoordenadaX
                DistanciaAlPunt = Abs(PreuDeLaX - PuntX)

                If DistanciaAlPunt < DistanciaAlPuntMin Then
                    m_PuntSeleccionat = n
                    DistanciaAlPuntMin = DistanciaAlPunt
                End If
            Next

            QuantsTramsHiHa = Trams.ComptarNumeroDeTrams

            ' When the snap lands on the last subdivision of a span, the hint moves to the first
            ' point of the next span. The last span has no next one, so it keeps the nearest point
            ' found.
            If OrdenDelPunt = m_PartsADividirElsTrams And TramQueLiPertoca = QuantsTramsHiHa - 1 Then

                TramQueLiPertoca = TramQueLiPertoca
                DibuixarPuntsOrientatiusPerAfegirPunt(m_PuntSeleccionat, TramQueLiPertoca, SumatoriDeLlargs)

            ElseIf OrdenDelPunt = m_PartsADividirElsTrams Then

                m_PuntSeleccionat = 0
                TramQueLiPertoca = TramQueLiPertoca + 1

                DibuixarPuntsOrientatiusPerAfegirPunt(m_PuntSeleccionat, TramQueLiPertoca, SumatoriDeLlargs)

            Else

                DibuixarPuntsOrientatiusPerAfegirPunt(m_PuntSeleccionat, TramQueLiPertoca, SumatoriDeLlargs)

            End If

        End If

    End Sub

    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick

        Dim NumPunt As Integer

        ' A double click on the header row gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub

        ' The row index is used as the zero-based point number, the same as m_PuntSeleccionat in
        ' FrmTendons_MouseClick.
        NumPunt = e.RowIndex

        FrmEsborrarEditar = New FrmEsborrarEditar
        FrmEsborrarEditar.Text = "PUNT a EDITAR"
        FrmEsborrarEditar.Label1.Text = "Punt a editar"
        FrmEsborrarEditar.Button1.Text = "Acceptar"
        FrmEsborrarEditar.TextBox1.ReadOnly = False
        FrmEsborrarEditar.TextBox3.ReadOnly = False
        FrmEsborrarEditar.TextBox4.ReadOnly = False
        FrmEsborrarEditar.TextBox5.ReadOnly = False
        FrmEsborrarEditar.TextBox6.ReadOnly = False
        FrmEsborrarEditar.TextBox7.Text = CStr(NumPunt + 1)
        FrmEsborrarEditar.m_Punt = NumPunt
        FrmEsborrarEditar.m_EstemEditant = True
        FrmEsborrarEditar.ShowDialog()

    End Sub


    Private Sub RadioButton1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton1.KeyPress

        ' Esc (character 27) leaves every mode, like a right click. The points are redrawn after
        ' any key.
        If e.KeyChar = Chr(27) Then
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            m_VolemAfegirPunt = False
            m_VolemEditarPunt = False
            m_VolemEsborrarPunt = False
            Me.Cursor = Cursors.Default
            DibuixarTot(Trams)
            DibuixarTotsElsPunts()
            DibuixarTraçatDelsTendons()
        End If

        DibuixarTotsElsPunts()

    End Sub

    Private Sub RadioButton2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton2.KeyPress
        If e.KeyChar = Chr(27) Then
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            m_VolemAfegirPunt = False
            m_VolemEditarPunt = False
            m_VolemEsborrarPunt = False
            Me.Cursor = Cursors.Default
            DibuixarTot(Trams)
            DibuixarTotsElsPunts()
            DibuixarTraçatDelsTendons()
        End If

        DibuixarTotsElsPunts()
    End Sub

    Private Sub RadioButton3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton3.KeyPress
        If e.KeyChar = Chr(27) Then
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            m_VolemAfegirPunt = False
            m_VolemEditarPunt = False
            m_VolemEsborrarPunt = False
            Me.Cursor = Cursors.Default
            DibuixarTot(Trams)
            DibuixarTotsElsPunts()
            DibuixarTraçatDelsTendons()
        End If

        DibuixarTotsElsPunts()
    End Sub

    Public Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim i As Integer

        FrmGrafiquesGeometriques = New FrmGrafiquesGeometriques

        ' CalcularMatriuDeZ and CalcularMatriuPendent fill the module arrays MatriuZ and
        ' MatriuPendents, which are then copied into the chart form.
        CalcularMatriuDeZ()

        ' UBound gives the last row index, so ReDim (n, 1) makes the same number of rows with two
        ' columns.
        Dim n As Integer = UBound(MatriuZ, 1)

        ReDim FrmGrafiquesGeometriques.MatriuDeZ(n, 1)

        For i = 0 To n
            FrmGrafiquesGeometriques.MatriuDeZ(i, 0) = MatriuZ(i, 0)
            ' Column 0 is copied as is, and column 1 with its sign flipped, like the flip
            ' FrmAfegirPunt_FormClosing applies to TextBox6.
            FrmGrafiquesGeometriques.MatriuDeZ(i, 1) = -MatriuZ(i, 1)
        Next

        CalcularMatriuPendent()

        n = UBound(MatriuPendents, 1)

        ReDim FrmGrafiquesGeometriques.MatriuDePendents(n, 1)
        For i = 0 To n
            FrmGrafiquesGeometriques.MatriuDePendents(i, 0) = MatriuPendents(i, 0)
            FrmGrafiquesGeometriques.MatriuDePendents(i, 1) = -MatriuPendents(i, 1)

        Next

        FrmGrafiquesGeometriques.ShowDialog()

    End Sub

    Private Sub FrmGrafiquesGeometriques_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmGrafiquesGeometriques.FormClosed

        ' This redraw waits 100 ms, against 20 ms after the other dialogs.
        Timer1.Interval = 100
        Timer1.Start()

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' Button8 and DadesDePostessatToolStripMenuItem open the same dialog.
        FrmDadesTendo = New FrmDadesTendo
        FrmDadesTendo.ShowDialog()

    End Sub

    Private Sub FrmDadesTendo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmDadesTendo.FormClosed

        Timer1.Interval = 20
        Timer1.Start()

    End Sub

    Private Sub FrmDadesTendo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmDadesTendo.FormClosing

        ' The flag is copied however the dialog closes, so a later dialog that is not accepted
        ' sets it back to False.
        m_DadesTesatTotAcceptat = FrmDadesTendo.m_DadesTesatTotAcceptat
        If m_DadesTesatTotAcceptat = True Then Button1.Text = "CALCULAR"

    End Sub

    Private Sub DadesDePostessatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DadesDePostessatToolStripMenuItem.Click

        FrmDadesTendo = New FrmDadesTendo
        FrmDadesTendo.ShowDialog()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim i As Integer

        ' The first press only gathers the tensioning data. Once that is accepted, the next press
        ' builds the chart matrices exactly as Button3_Click does and shows FrmEspera.
        If m_DadesTesatTotAcceptat = False Then
            FrmDadesTendo = New FrmDadesTendo
            FrmDadesTendo.ShowDialog()
        ElseIf m_DadesTesatTotAcceptat = True Then
            'AQUI VA EL FORMULARI RESULTATS
            FrmGrafiquesGeometriques = New FrmGrafiquesGeometriques

            CalcularMatriuDeZ()

            Dim n As Integer = UBound(MatriuZ, 1)

            ReDim FrmGrafiquesGeometriques.MatriuDeZ(n, 1)

            For i = 0 To n
                FrmGrafiquesGeometriques.MatriuDeZ(i, 0) = MatriuZ(i, 0)
                FrmGrafiquesGeometriques.MatriuDeZ(i, 1) = -MatriuZ(i, 1)
            Next

            CalcularMatriuPendent()

            n = UBound(MatriuPendents, 1)

            ReDim FrmGrafiquesGeometriques.MatriuDePendents(n, 1)


            For i = 0 To n
                FrmGrafiquesGeometriques.MatriuDePendents(i, 0) = MatriuPendents(i, 0)
                FrmGrafiquesGeometriques.MatriuDePendents(i, 1) = -MatriuPendents(i, 1)

            Next


            FrmEspera = New FrmEspera
            ' FrmEspera's FormClosed opens the results window modally, so this call returns only
            ' after both windows have closed.
            FrmEspera.ShowDialog()

        End If

    End Sub

    Private Sub FrmResultats_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmResultats.FormClosed

        ' Redraws once the results window is gone.
        Timer1.Interval = 20
        Timer1.Start()

    End Sub

    Private Sub FrmEspera_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmEspera.FormClosed

        FrmResultats = New MDIParent1
        ' Results are opened inside FrmEspera's closing sequence, so they always follow the
        ' waiting form.
        FrmResultats.ShowDialog()


    End Sub

    Private Sub GràfiquesDeLesDadesGeomètriquesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GràfiquesDeLesDadesGeomètriquesToolStripMenuItem.Click

        ' The menu item reuses Button3_Click rather than duplicating its matrix copying.
        Button3_Click(sender, e)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Button4 and ManualDusuariToolStripMenuItem both call the same ObrirPDF helper.
        ObrirPDF()

    End Sub

    Private Sub ManualDusuariToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualDusuariToolStripMenuItem.Click

        ObrirPDF()

    End Sub
End Class
