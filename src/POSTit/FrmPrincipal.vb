Partial Public Class FrmPrincipal
    ''' <summary>
    ''' Each dialog field is given a new instance before each ShowDialog, so the Load, FormClosing
    ''' and FormClosed handlers below always attach to the instance currently open.
    ''' </summary>
    Public WithEvents FrmMaterials As FrmMaterials.FrmMaterial
    Public WithEvents FrmSeccions As ClasseFrmSeccions.FrmSeccions
    Public WithEvents FrmDadesPrograma As FrmDadesPrograma
    Public WithEvents FrmInici As FrmInici

    Dim Grafic As Drawing.Graphics = Me.CreateGraphics()

    ''' <summary>
    ''' Set True only when FrmSeccions closes with m_TotAcceptat; Activated needs this and the
    ''' materials flag both True before it enables adding and removing spans, and nothing in this
    ''' class sets either back to False.
    ''' </summary>
    Dim m_FrmSeccionsAcceptat As Boolean = False
    Dim m_FrmMaterialsAcceptat As Boolean = False
    Dim m_EsTotCorrecte As Boolean = False 'Serveix per a comprovar si l'usuari ha respost tot correctament
    ''' <summary>
    ''' Stays False until Shown, so cell events raised while Load fills and binds the grids do not
    ''' run Button5_Click against a half-built form.
    ''' </summary>
    Dim m_TotObert As Boolean = False ' Variables per a controlar si es tot obert o no
    ''' <summary>
    ''' Set True in Load and read by Timer2_Tick, which opens the sections dialog only while it is
    ''' True; FrmSeccions_FormClosed clears it when counting the spans throws.
    ''' </summary>
    Dim m_ObertPerPrimerCop As Boolean = False
    ''' <summary>
    ''' Copied from FrmInici.m_VolemSortir in FrmInici_FormClosing and read in FrmInici_FormClosed,
    ''' which works because FormClosing is raised before FormClosed.
    ''' </summary>
    Dim m_FrmIniciVolemSortir As Boolean = False


    Private Sub FrmPrincipal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Both dialogs must have been accepted, because a new span row takes its default material
        ' and section names from ClasseFormigo and ClasseSeccions.
        If m_FrmSeccionsAcceptat And m_FrmMaterialsAcceptat Then
            Button3.Enabled = True
            Button4.Enabled = True
            AfegirTramToolStripMenuItem.Enabled = True
            EsborrarTramToolStripMenuItem.Enabled = True
            ActualitzarDadesToolStripMenuItem.Enabled = True
        End If

        ' The checks run in this order, so an empty span grid disables Button1 even when
        ' m_EsTotCorrecte has just enabled it.
        If m_EsTotCorrecte Then Button1.Enabled = True

        With Me.DataGridView3
            If .Rows.Count = 0 Then Button1.Enabled = False

        End With
    End Sub

    Private Sub FrmPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        With Me.DataSet11
            Dim dl As DataTable = New DataTable
            dl = .Trams
            Dim dr As DataRowCollection = dl.Rows

            ' Delete only marks a row that has already been saved as Deleted and leaves it in
            ' Rows, so the indexes 0 to n-1 remain valid for the whole forward loop.
            Dim n As Integer = dr.Count    ' Se comprova quantes files hi han 
            Dim i As Integer

            If n = 0 Then
            Else
                For i = 0 To n - 1
                    dr(i).Delete()
                Next i

                ' Update sends a DELETE for each row marked Deleted, leaving the span table empty
                ' in the database after the session.
                If .HasChanges Then OleDbDataAdapter1.Update(DataSet11)
            End If

        End With

        With Me.DataSet21
            Dim dl As DataTable = New DataTable
            dl = .Nusos
            Dim dr As DataRowCollection = dl.Rows

            ' Same clearing as for the spans, applied to the node table and written back through
            ' OleDbDataAdapter2.
            Dim n As Integer = dr.Count    ' Se comprova quantes files hi han 
            Dim i As Integer

            If n = 0 Then
            Else
                For i = 0 To n - 1
                    dr(i).Delete()
                Next i

                If .HasChanges Then OleDbDataAdapter2.Update(DataSet21)
            End If
        End With

        With FrmTendons.DataSet31
            ' Filled here too: the tendon window fills it only when it loads.
            FrmTendons.OleDbDataAdapter1.Fill(FrmTendons.DataSet31)
            Dim dl As DataTable = New DataTable
            dl = .Punts
            Dim dr As DataRowCollection = dl.Rows

            Dim n As Integer = dr.Count    ' Se comprova quantes files hi han 
            Dim i As Integer
            ' No empty-table guard is needed here: with n = 0 the loop runs from 0 to -1 and does
            ' nothing, and HasChanges stays False.
            For i = 0 To n - 1
                dr(i).Delete()
            Next i

            If .HasChanges Then FrmTendons.OleDbDataAdapter1.Update(FrmTendons.DataSet31)
        End With
    End Sub

    Private Sub FrmPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Mida As Drawing.Size
        Dim Posicio As Drawing.Point
        Dim Mida1 As Drawing.Size
        Dim Posicio1 As Drawing.Point
        Dim Mida2 As Drawing.Size
        Dim Posicio2 As Drawing.Point
        Dim x As Double
        Dim y As Double
        Dim PosicioButton1 As Drawing.Point
        Dim PosicioButton2 As Drawing.Point
        Dim PosicioButton3 As Drawing.Point
        Dim PosicioButton4 As Drawing.Point
        Dim PosicioButton5 As Drawing.Point
        Dim PosicioButton6 As Drawing.Point
        Dim PosicioButton7 As Drawing.Point
        Dim PosicioButton8 As Drawing.Point

        ' These flags tell the painting code which form the beam is drawn on; FrmPrincipal_Paint
        ' redraws only while m_FormulariPrincipalActivat is True.
        m_FormulariPrincipalActivat = True
        m_FormulariTendonsActivat = False

        ' Every size and position below is a fraction of the form's size in pixels, so the layout
        ' follows the size the form has at Load.
        x = Me.Size.Width
        y = Me.Size.Height

        ' For a 1000 by 700 form the panel gets height CInt(700 / 2.2) = 318 and width 990, at (1,
        ' 350); x / x is 1 for any non-zero width.
        Mida.Height = CInt(y / 2.2)
        Mida.Width = CInt(x - 10)
        Posicio.X = CInt(x / x)
        Posicio.Y = CInt(y / 2)

        'CALCUL del DataGrid3

        Panel1.Size = Mida
        Panel1.Location = Posicio

        ' For a 1000 by 700 form DataGridView3 gets width 405 and height CInt(178.5) = 178, since
        ' CInt rounds halves to even, at (5, 51).
        Mida1.Height = CInt(0.255 * y)
        Mida1.Width = CInt(0.405 * x)
        Posicio1.X = CInt(0.005 * x)
        Posicio1.Y = CInt(0.073 * y)
        DataGridView3.Size = Mida1
        DataGridView3.Location = Posicio1

        ' Clear first so the grid shows only what Fill reads from the database, with no rows left
        ' over in the data set.
        DataSet11.Clear()
        OleDbDataAdapter1.Fill(DataSet11)

        'CALCUL del DataGrid4

        Mida2.Height = CInt(0.255 * y)
        Mida2.Width = CInt(0.57 * x)
        ' The node grid starts after the span grid's right edge plus a gap of 0.5% of the width: 5
        ' + 405 + 5 = 415 for a 1000-pixel form.
        Posicio2.X = CInt(Posicio1.X + Mida1.Width + 0.005 * x)
        Posicio2.Y = CInt(0.073 * y)
        DataGridView4.Size = Mida2
        DataGridView4.Location = Posicio2
        ' Kept hidden until Button3_Click adds the first span, and hidden again by Button4_Click
        ' when the last span goes.
        DataGridView4.Hide()

        DataSet21.Clear()
        OleDbDataAdapter2.Fill(DataSet21)

        '  CALCUL del LOCALITZACIO del BUTTON1

        PosicioButton1.X = CInt(0.91 * x - 80)
        PosicioButton1.Y = CInt(0.385 * y)
        Button1.Location = PosicioButton1

        '  CALCUL del LOCALITZACIO del BUTTON2

        PosicioButton2.X = CInt(0.91 * x)
        PosicioButton2.Y = CInt(0.385 * y)
        Button2.Location = PosicioButton2

        '  CALCUL del LOCALITZACIO del BUTTON6

        PosicioButton6.X = CInt(0.005 * x + 0.405 * x - 100)
        PosicioButton6.Y = CInt(0.08 * y - 50)
        Button6.Location = PosicioButton6

        '  CALCUL del LOCALITZACIO del BUTTON7

        PosicioButton7.X = PosicioButton6.X + 40
        PosicioButton7.Y = CInt(0.08 * y - 50)
        Button7.Location = PosicioButton7

        '  CALCUL del LOCALITZACIO del BUTTON3

        PosicioButton3.X = CInt(0.005 * x)
        PosicioButton3.Y = CInt(0.08 * y - 50)
        Button3.Location = PosicioButton3

        '  CALCUL del LOCALITZACIO del BUTTON4

        PosicioButton4.X = PosicioButton3.X + 40
        PosicioButton4.Y = CInt(0.08 * y - 50)
        Button4.Location = PosicioButton4

        '  CALCUL del LOCALITZACIO del BUTTON5

        PosicioButton5.X = CInt(Posicio1.X + Mida1.Width + 0.005 * x)
        PosicioButton5.Y = CInt(0.08 * y - 50)
        Button5.Location = PosicioButton5

        '  CALCUL del LOCALITZACIO del BUTTON8

        PosicioButton8.X = CInt(x - 50)
        PosicioButton8.Y = CInt(0.08 * y - 50)
        Button8.Location = PosicioButton8

        m_ObertPerPrimerCop = True
        ' ShowDialog blocks Load until FrmInici closes, and its FormClosed handler then opens the
        ' materials dialog, all before this form is first shown.
        FrmInici = New FrmInici()
        FrmInici.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The tendon window is closed first, so it does not stay open once the main form has gone.
        If FrmTendons.m_FrmTendonsObert Then FrmTendons.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Removes the last span by deleting its DataRow, which the bound grid then drops. With 2 nodes
    ''' or fewer no span is left, so all nodes go and the node grid is hidden. Otherwise only the
    ''' last node goes: 3 nodes for 2 spans become 2 nodes for 1.
    ''' </summary>
    Public Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Files1 As Integer
        Dim Files2 As Integer
        Dim Fila As Integer

        ' Span and node counts are read from the grids and then used as row indexes into
        ' DataSet11.Trams and DataSet21.Nusos.
        With Me.DataGridView3
            Files1 = .Rows.Count
            Files2 = Me.DataGridView4.Rows.Count

            ' With no spans there is nothing to remove and nothing is saved or redrawn.
            If Files1 = 0 Then
            Else
                Me.DataSet11.Trams.Rows(Files1 - 1).Delete()
                If Me.DataSet11.HasChanges Then OleDbDataAdapter1.Update(Me.DataSet11)

                If Files2 <= 2 Then
                    ' Deleting from the highest index down to 0, e.g. index 1 and then 0 for two
                    ' nodes.
                    For Fila = Files2 - 1 To 0 Step -1
                        Me.DataSet21.Nusos.Rows(Fila).Delete()
                    Next Fila
                    Me.DataGridView4.Hide()
                Else
                    Me.DataSet21.Nusos.Rows(Files2 - 1).Delete()
                End If

                If Me.DataSet21.HasChanges Then OleDbDataAdapter2.Update(Me.DataSet21)
                ' The spans are rebuilt and redrawn from the remaining rows.
                Call Me.Button5_Click(sender, e)
            End If
        End With
    End Sub

    Public Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Nusos As Integer
        Dim Trams As Integer

        Dim DefinirColumnes As DataColumnCollection
        Dim DefinirFiles As DataRowCollection
        Dim DefinirFila As DataRow

        With Me.DataSet11
            Dim DataTable1 As DataTable = New DataTable

            Dim NumSecc As Integer
            Dim NumForms As Integer

            ' The counts decide which branch below runs: a default material or section name can be
            ' written only when its collection holds at least one entry.
            NumSecc = ClasseSeccions.ComptarNumeroDeSeccions()
            NumForms = ClasseFormigo.ComptarNumeroDeMaterials()

            DataTable1 = .Trams

            DefinirFiles = DataTable1.Rows
            DefinirColumnes = DataTable1.Columns

            ' The new span is numbered one past the current row count: with 2 span rows it becomes
            ' span 3.
            Trams = DataSet11.Trams.Rows.Count

            ' Column 0 gets the number and columns 1, 4 and 5 get 0 in every branch; column 2 gets
            ' the first material name and column 3 the first section name only when those
            ' collections are not empty.
            If (NumSecc = 0) And (NumForms = 0) Then
                DefinirFila = DataTable1.NewRow
                DefinirFila.Item(0) = Trams + 1
                DefinirFila.Item(1) = 0
                DefinirFila.Item(4) = 0
                DefinirFila.Item(5) = 0

                DefinirFiles.Add(DefinirFila)

            ElseIf (NumSecc > 0) And (NumForms = 0) Then
                DefinirFila = DataTable1.NewRow
                DefinirFila.Item(0) = Trams + 1
                DefinirFila.Item(1) = 0
                DefinirFila.Item(3) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
                DefinirFila.Item(4) = 0
                DefinirFila.Item(5) = 0

                DefinirFiles.Add(DefinirFila)

            ElseIf (NumSecc = 0) And (NumForms > 0) Then
                DefinirFila = DataTable1.NewRow
                DefinirFila.Item(0) = Trams + 1
                DefinirFila.Item(1) = 0
                DefinirFila.Item(2) = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
                DefinirFila.Item(4) = 0
                DefinirFila.Item(5) = 0

                DefinirFiles.Add(DefinirFila)

            ElseIf (NumSecc > 0) And (NumForms > 0) Then
                DefinirFila = DataTable1.NewRow
                DefinirFila.Item(0) = Trams + 1
                DefinirFila.Item(1) = 0
                DefinirFila.Item(2) = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
                DefinirFila.Item(3) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
                DefinirFila.Item(4) = 0
                DefinirFila.Item(5) = 0

                DefinirFiles.Add(DefinirFila)
            End If

            ' Saved at once, so the span table in the database follows the grid.
            If .HasChanges Then OleDbDataAdapter1.Update(Me.DataSet11)
        End With

        Me.DataGridView4.Show()

        ' Taken before the node rows are added below; it decides whether one or two nodes are
        ' added.
        Nusos = Me.DataGridView4.Rows.Count

        Dim NumSecc1 As Integer
        Dim NumForms1 As Integer

        NumSecc1 = ClasseSeccions.ComptarNumeroDeSeccions()
        NumForms1 = ClasseFormigo.ComptarNumeroDeMaterials()

        Dim DataTable2_1 As DataTable = New DataTable

        DataTable2_1 = Me.DataSet21.Nusos

        DefinirFiles = DataTable2_1.Rows
        DefinirColumnes = DataTable2_1.Columns

        ' Trams is reused here to hold the number of node rows, so the new node is numbered node
        ' count + 1.
        Trams = Me.DataSet21.Nusos.Rows.Count

        ' Column 1 gets the Tipus combo column's NullValue; columns 4 and 6 get 3 and column 5
        ' repeats the first section name, except in the branch with materials but no sections,
        ' where only columns 0, 1 and 2 are set.
        If (NumSecc1 = 0) And (NumForms1 = 0) Then
            DefinirFila = DataTable2_1.NewRow
            DefinirFila.Item(0) = Trams + 1
            DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
            DefinirFila.Item(4) = 3
            DefinirFila.Item(6) = 3

            DefinirFiles.Add(DefinirFila)
        ElseIf (NumSecc1 > 0) And (NumForms1 = 0) Then
            DefinirFila = DataTable2_1.NewRow
            DefinirFila.Item(0) = Trams + 1
            DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
            DefinirFila.Item(3) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            DefinirFila.Item(4) = 3
            DefinirFila.Item(5) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            DefinirFila.Item(6) = 3

            DefinirFiles.Add(DefinirFila)

        ElseIf (NumSecc1 = 0) And (NumForms1 > 0) Then
            DefinirFila = DataTable2_1.NewRow
            DefinirFila.Item(0) = Trams + 1
            DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
            DefinirFila.Item(2) = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
            DefinirFiles.Add(DefinirFila)

        ElseIf (NumSecc1 > 0) And (NumForms1 > 0) Then
            DefinirFila = DataTable2_1.NewRow
            DefinirFila.Item(0) = Trams + 1
            DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
            DefinirFila.Item(2) = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
            DefinirFila.Item(3) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            DefinirFila.Item(4) = 3
            DefinirFila.Item(5) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            DefinirFila.Item(6) = 3
            DefinirFiles.Add(DefinirFila)
        End If

        ' The first span needs two end nodes: with no nodes yet, nodes 1 and 2 are added; once 2
        ' or more exist, each new span adds only one node, e.g. 3 nodes for 2 spans.
        If Nusos < 2 Then
            If (NumSecc1 = 0) And (NumForms1 = 0) Then
                DefinirFila = DataTable2_1.NewRow
                DefinirFila.Item(0) = Trams + 2
                DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
                DefinirFila.Item(4) = 3
                DefinirFila.Item(6) = 3
                DefinirFiles.Add(DefinirFila)

            ElseIf (NumSecc1 > 0) And (NumForms1 = 0) Then
                DefinirFila = DataTable2_1.NewRow
                DefinirFila.Item(0) = Trams + 2
                DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
                DefinirFila.Item(3) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
                DefinirFila.Item(4) = 3
                DefinirFila.Item(5) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
                DefinirFila.Item(6) = 3
                DefinirFiles.Add(DefinirFila)

            ElseIf (NumSecc1 = 0) And (NumForms1 > 0) Then
                DefinirFila = DataTable2_1.NewRow
                DefinirFila.Item(0) = Trams + 2
                DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
                DefinirFila.Item(2) = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
                DefinirFiles.Add(DefinirFila)

            ElseIf (NumSecc1 > 0) And (NumForms1 > 0) Then
                DefinirFila = DataTable2_1.NewRow
                DefinirFila.Item(0) = Trams + 2
                DefinirFila.Item(1) = TipusDataGridViewComboBoxColumn.DefaultCellStyle.NullValue
                DefinirFila.Item(2) = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
                DefinirFila.Item(3) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
                DefinirFila.Item(4) = 3
                DefinirFila.Item(5) = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
                DefinirFila.Item(6) = 3
                DefinirFiles.Add(DefinirFila)
            End If
        End If


        ' Node rows are saved through their own adapter after the span row has been saved.
        If Me.DataSet21.HasChanges Then OleDbDataAdapter2.Update(Me.DataSet21)

        Call ActualitzaCelesDataGridView4()


    End Sub

    ''' <summary>
    ''' Handles Button6 despite its name; opens the materials dialog modally without setting a
    ''' title.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        FrmMaterials = New FrmMaterials.FrmMaterial
        FrmMaterials.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        FrmSeccions = New ClasseFrmSeccions.FrmSeccions
        FrmSeccions.ShowDialog()
    End Sub

    Private Sub FrmSeccions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmSeccions.FormClosed
        Dim NumeroDeTrams As Integer

        ' Any exception while counting is treated as nothing to redraw, and it also ends the
        ' first-run chain by clearing m_ObertPerPrimerCop, so Timer2 will not open the sections
        ' dialog again.
        Try
            NumeroDeTrams = Trams.ComptarNumeroDeTrams
        Catch Ex As Exception
            m_ObertPerPrimerCop = False
            Exit Sub
        End Try

        ' Drawing waits for Timer1's tick about 20 ms later instead of running while the dialog is
        ' still closing.
        If NumeroDeTrams > 0 Then
            Timer1.Interval = 20
            Timer1.Start()
        End If
    End Sub

    Private Sub FrmSeccions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmSeccions.FormClosing
        Dim i As Integer
        Dim NumeroDeSeccions As Integer
        Dim NumeroDeSeccions1 As Integer
        Dim NumeroDeSeccions2 As Integer

        ' A combo cell still in edit would be synchronised with the lists while they are rebuilt.
        DataGridView3.EndEdit()
        DataGridView4.EndEdit()
        ' Both counts are taken before the accepted collection is copied in, because they give how
        ' many entries the old combo lists hold and must lose.
        NumeroDeSeccions = ClasseSeccions.ComptarNumeroDeSeccions()
        NumeroDeSeccions1 = ClasseSeccions.ComptarNumeroDeSeccions()

        ' The dialog's collection is copied into ClasseSeccions only when it was accepted;
        ' otherwise the lists are rebuilt from the unchanged collection.
        If FrmSeccions.m_TotAcceptat Then AssignarColeccioDeSeccions(FrmSeccions.Seccio, ClasseSeccions)
        NumeroDeSeccions2 = ClasseSeccions.ComptarNumeroDeSeccions()

        ' Removes items from the last index down: with 3 old sections it removes the items at
        ' index 2, 1 and 0.
        While NumeroDeSeccions > 0
            Me.SeccióDataGridViewComboBoxColumn.Items.Remove((Me.SeccióDataGridViewComboBoxColumn.Items.Item(NumeroDeSeccions - 1)))
            NumeroDeSeccions = NumeroDeSeccions - 1
        End While

        ' With no sections left, empty cells show "Selecciona" instead of a section name.
        If NumeroDeSeccions2 = 0 Then
            Me.SeccióDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = "Selecciona"
        Else
            For i = 0 To NumeroDeSeccions2 - 1
                Me.SeccióDataGridViewComboBoxColumn.Items.AddRange(ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(i).Denominacio)
            Next i
            Me.SeccióDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            Dim NumFiles As Integer
            NumFiles = Me.DataSet11.Trams.Rows.Count

            ' Every span row is reset to the first section, so no row keeps a name that is no
            ' longer in the combo list.
            For i = 0 To NumFiles - 1
                Me.DataSet11.Trams.Item(i).Secció = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            Next i
        End If

        ' The lower and upper column lists of the node grid are emptied together, since both
        ' always hold the same names.
        While NumeroDeSeccions1 > 0
            Me.SeccióPilarInferiorDataGridViewComboBoxColumn.Items.Remove((Me.SeccióPilarInferiorDataGridViewComboBoxColumn.Items.Item(NumeroDeSeccions1 - 1)))
            Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.Items.Remove((Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.Items.Item(NumeroDeSeccions1 - 1)))
            NumeroDeSeccions1 = NumeroDeSeccions1 - 1
        End While

        If NumeroDeSeccions2 = 0 Then
            Me.SeccióPilarInferiorDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = "Selecciona"
            Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = "Selecciona"
        Else
            For i = 0 To NumeroDeSeccions2 - 1
                Me.SeccióPilarInferiorDataGridViewComboBoxColumn.Items.AddRange(ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(i).Denominacio)
                Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.Items.AddRange(ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(i).Denominacio)
            Next i
            Me.SeccióPilarInferiorDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            Dim NumFiles As Integer
            NumFiles = Me.DataSet21.Nusos.Rows.Count

            ' Both column sections of every node row are reset to the first section, as was done
            ' for the span rows above.
            For i = 0 To NumFiles - 1
                Me.DataSet21.Nusos.Item(i).SeccióPilarInferior = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
                Me.DataSet21.Nusos.Item(i).SeccióPilarSuperior = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(0).Denominacio
            Next i
        End If

        If FrmSeccions.m_TotAcceptat Then m_FrmSeccionsAcceptat = True
        ' Without a window manager (xvfb-run) Mono raises no Activated, so the span buttons are
        ' enabled here as well.
        FrmPrincipal_Activated(Me, e)


    End Sub

    Private Sub FrmMaterials_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmMaterials.FormClosed
        Dim NumeroDeTrams As Integer
        ' An exception here leads to Timer2, which opens the sections dialog after the materials
        ' dialog on first run; with spans present, Timer1 redraws them instead.
        Try
            NumeroDeTrams = Trams.ComptarNumeroDeTrams()
        Catch ex As Exception
            Timer2.Interval = 20
            Timer2.Start()
            Exit Sub
        End Try
        If NumeroDeTrams > 0 Then
            Timer1.Interval = 20
            Timer1.Start()
        End If
    End Sub
    Private Sub FrmMaterials_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmMaterials.FormClosing
        Dim i As Integer
        Dim NumeroDeMaterials As Integer
        Dim NumeroDeMaterials1 As Integer
        Dim NumeroDeMaterials2 As Integer

        ' A combo cell still in edit would be synchronised with the lists while they are rebuilt.
        DataGridView3.EndEdit()
        DataGridView4.EndEdit()
        ' Counted before the accepted collections are copied in, since they give the size of the
        ' old combo lists.
        NumeroDeMaterials = ClasseFormigo.ComptarNumeroDeMaterials()
        NumeroDeMaterials1 = ClasseFormigo.ComptarNumeroDeMaterials()

        ' All three material collections are copied only on acceptance, but only ClasseFormigo
        ' supplies the combo lists rebuilt below.
        If FrmMaterials.m_TotEstaAcceptat Then
            AssignarColeccioDeFormigons(FrmMaterials.ClasseFormigo, ClasseFormigo)
            AssignarColeccioDeAcerActius(FrmMaterials.ClasseAcerActiu, ClasseAcerActiu)
            AssignarColeccioDeAcerPassiu(FrmMaterials.ClasseAcerPassiu, ClasseAcerPassiu)
        End If
        NumeroDeMaterials2 = ClasseFormigo.ComptarNumeroDeMaterials()

        ' Empties the span grid's material list from the last item down, then refills it from
        ' ClasseFormigo.
        While NumeroDeMaterials > 0
            Me.MaterialDataGridViewComboBoxColumn.Items.Remove((Me.MaterialDataGridViewComboBoxColumn.Items.Item(NumeroDeMaterials - 1)))
            NumeroDeMaterials = NumeroDeMaterials - 1
        End While

        If NumeroDeMaterials2 = 0 Then
            Me.MaterialDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = "Selecciona"
        Else
            For i = 0 To NumeroDeMaterials2 - 1
                Me.MaterialDataGridViewComboBoxColumn.Items.AddRange(ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(i).NomFormigo)
            Next i
            Me.MaterialDataGridViewComboBoxColumn.DefaultCellStyle.NullValue = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
            Dim NumFiles As Integer
            NumFiles = Me.DataSet11.Trams.Rows.Count

            ' Every span row is reset to the first material so each row's value is in the rebuilt
            ' list.
            For i = 0 To NumFiles - 1
                Me.DataSet11.Trams.Item(i).Material = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
            Next i
        End If

        ' The node grid has its own material column, which is rebuilt in the same way from the
        ' same collection.
        While NumeroDeMaterials1 > 0
            Me.MaterialDataGridViewComboBoxColumn2.Items.Remove((Me.MaterialDataGridViewComboBoxColumn2.Items.Item(NumeroDeMaterials1 - 1)))
            NumeroDeMaterials1 = NumeroDeMaterials1 - 1
        End While

        If NumeroDeMaterials2 = 0 Then
            Me.MaterialDataGridViewComboBoxColumn2.DefaultCellStyle.NullValue = "Selecciona"
        Else
            For i = 0 To NumeroDeMaterials2 - 1
                Me.MaterialDataGridViewComboBoxColumn2.Items.AddRange(ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(i).NomFormigo)
            Next i
            Me.MaterialDataGridViewComboBoxColumn2.DefaultCellStyle.NullValue = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
            Dim NumFiles1 As Integer
            NumFiles1 = Me.DataSet21.Nusos.Rows.Count

            For i = 0 To NumFiles1 - 1
                Me.DataSet21.Nusos.Item(i).Material = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(0).NomFormigo
            Next i
        End If

        If FrmMaterials.m_TotEstaAcceptat Then m_FrmMaterialsAcceptat = True
        ' Without a window manager (xvfb-run) Mono raises no Activated, so the span buttons are
        ' enabled here as well.
        FrmPrincipal_Activated(Me, e)

    End Sub


    Private Sub FrmSeccions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmSeccions.Load
        ' Copies in the opposite direction from the closing handler: the dialog starts from the
        ' current sections and shows them in its tree view.
        AssignarColeccioDeSeccions(ClasseSeccions, FrmSeccions.Seccio)
        FrmSeccions.ActualitzarTreeview()
    End Sub

    Private Sub FrmMaterials_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmMaterials.Load
        ' The dialog gets the current concrete, active steel and passive steel collections before
        ' its list boxes are filled.
        AssignarColeccioDeFormigons(ClasseFormigo, FrmMaterials.ClasseFormigo)
        AssignarColeccioDeAcerActius(ClasseAcerActiu, FrmMaterials.ClasseAcerActiu)
        AssignarColeccioDeAcerPassiu(ClasseAcerPassiu, FrmMaterials.ClasseAcerPassiu)
        FrmMaterials.OmplirTotsElsListBox()
    End Sub


    Public Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The two checks set m_FaltenDadesAlGrid3 and m_FaltenDadesAlGrid4; if either grid lacks
        ' data nothing is rebuilt or redrawn.
        Call ComprovacioFaltenDadesGrid3()
        Call ComprovacioFaltenDadesGrid4()

        If m_FaltenDadesAlGrid3 Then

        ElseIf m_FaltenDadesAlGrid4 Then

        Else
            ' New collections on each run, so the beam objects hold exactly what the rows hold
            ' now.
            Trams = New ClasseTram.CColTram
            Nusos = New ClasseNus.CColNusos

            Dim FilesDatagrid4 As Integer
            Dim i As Integer
            Dim j As Integer
            ' The loop runs over the grid's rows but reads DataSet21.Nusos at the same index, and
            ' the Tipus text picks the method: a row whose Tipus matches none of the five strings
            ' adds no node.
            For j = 0 To Me.DataGridView4.Rows.Count() - 1

                If Me.DataSet21.Nusos.Item(j).Tipus = "Lliure" Then
                    Dim Nu As Integer
                    Dim Tipus As String

                    Nu = Me.DataSet21.Nusos(j).Nus
                    Tipus = Me.DataSet21.Nusos(j).Tipus

                    Nusos.AfegirNusLliure(Nu, Tipus)

                ElseIf Me.DataSet21.Nusos.Item(j).Tipus = "Articulat" Then
                    Dim Nu As Integer
                    Dim Tipus As String

                    Nu = Me.DataSet21.Nusos(j).Nus
                    Tipus = Me.DataSet21.Nusos(j).Tipus

                    Nusos.AfegirNusArticulat(Nu, Tipus)

                ElseIf Me.DataSet21.Nusos.Item(j).Tipus = "Encastat" Then
                    Dim Nu As Integer
                    Dim Tipus As String

                    Nu = Me.DataSet21.Nusos(j).Nus
                    Tipus = Me.DataSet21.Nusos(j).Tipus

                    Nusos.AfegirNusEncastat(Nu, Tipus)

                ElseIf Me.DataSet21.Nusos.Item(j).Tipus = "Pilar Inferior" Then

                    Dim Nu As Integer
                    Dim Tipus As String
                    Dim Material As ClasseFormigó.CFormigó
                    Dim SeccioPilarInferior As Clase_Seccio.CSeccio
                    Dim LongitudPilarInferior As Double

                    Dim IndexFormigo As Integer
                    Dim IndexSeccio As Integer

                    ' Material and section names in the row are turned into indexes into
                    ' ClasseFormigo and ClasseSeccions.
                    IndexFormigo = BuscarQuinFormigoPertany(Me.DataSet21.Nusos(j).Material)
                    IndexSeccio = BuscarQuinaSeccioPertany(Me.DataSet21.Nusos(j).SeccióPilarInferior)

                    Nu = Me.DataSet21.Nusos(j).Nus
                    Tipus = Me.DataSet21.Nusos(j).Tipus
                    Material = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(IndexFormigo)
                    SeccioPilarInferior = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(IndexSeccio)
                    LongitudPilarInferior = Me.DataSet21.Nusos(j).LongitudPilarInferior

                    Nusos.AfegirNusAmbPilarInferior(Nu, Tipus, Material, SeccioPilarInferior, LongitudPilarInferior)

                ElseIf Me.DataSet21.Nusos.Item(j).Tipus = "Pilar Superior" Then

                    Dim Nu As Integer
                    Dim Tipus As String
                    Dim Material As ClasseFormigó.CFormigó
                    Dim SeccioPilarSuperior As Clase_Seccio.CSeccio
                    Dim LongitudPilarSuperior As Double

                    Dim IndexFormigo As Integer
                    Dim IndexSeccio As Integer

                    IndexFormigo = BuscarQuinFormigoPertany(Me.DataSet21.Nusos(j).Material)
                    IndexSeccio = BuscarQuinaSeccioPertany(Me.DataSet21.Nusos(j).SeccióPilarSuperior)

                    Nu = Me.DataSet21.Nusos(j).Nus
                    Tipus = Me.DataSet21.Nusos(j).Tipus
                    Material = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(IndexFormigo)
                    SeccioPilarSuperior = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(IndexSeccio)
                    LongitudPilarSuperior = Me.DataSet21.Nusos(j).LongitudPilarSuperior

                    ' An upper column alone goes through the upper-and-lower method with Nothing
                    ' and 0 for the lower column.
                    Nusos.AfegirNusAmbPilarInferiorISuperior(Nu, Tipus, Material, Nothing, 0, SeccioPilarSuperior, LongitudPilarSuperior)

                ElseIf Me.DataSet21.Nusos.Item(j).Tipus = "Pilar Sup i Inf" Then

                    Dim Nu As Integer
                    Dim Tipus As String
                    Dim Material As ClasseFormigó.CFormigó
                    Dim SeccioPilarInferior As Clase_Seccio.CSeccio
                    Dim LongitudPilarInferior As Double
                    Dim SeccioPilarSuperior As Clase_Seccio.CSeccio
                    Dim LongitudPilarSuperior As Double

                    Dim IndexFormigo As Integer
                    Dim IndexSeccio1 As Integer
                    Dim IndexSeccio2 As Integer

                    IndexFormigo = BuscarQuinFormigoPertany(Me.DataSet21.Nusos(j).Material)
                    IndexSeccio1 = BuscarQuinaSeccioPertany(Me.DataSet21.Nusos(j).SeccióPilarInferior)
                    IndexSeccio2 = BuscarQuinaSeccioPertany(Me.DataSet21.Nusos(j).SeccióPilarSuperior)

                    Nu = Me.DataSet21.Nusos(j).Nus
                    Tipus = Me.DataSet21.Nusos(j).Tipus
                    Material = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(IndexFormigo)
                    SeccioPilarInferior = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(IndexSeccio1)
                    LongitudPilarInferior = Me.DataSet21.Nusos(j).LongitudPilarInferior
                    SeccioPilarSuperior = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(IndexSeccio2)
                    LongitudPilarSuperior = Me.DataSet21.Nusos(j).LongitudPilarSuperior

                    Nusos.AfegirNusAmbPilarInferiorISuperior(Nu, Tipus, Material, SeccioPilarInferior, LongitudPilarInferior, SeccioPilarSuperior, LongitudPilarSuperior)
                End If
            Next j

            ' Despite its name this holds the span grid's row count.
            FilesDatagrid4 = DataGridView3.Rows.Count()

            For i = 0 To FilesDatagrid4 - 1
                Dim IndexFormigo As Integer
                Dim IndexSeccio As Integer
                Dim NumeroTram As Integer
                Dim LongitudTram As Double
                Dim MaterialTram As ClasseFormigó.CFormigó
                Dim SeccioTram As Clase_Seccio.CSeccio
                Dim PesPropiTram As Double
                Dim ScuTram As Double
                Dim NuTram1 As ClasseNus.CNus
                Dim NuTram2 As ClasseNus.CNus

                IndexFormigo = BuscarQuinFormigoPertany(Me.DataSet11.Trams(i).Material)
                IndexSeccio = BuscarQuinaSeccioPertany(Me.DataSet11.Trams(i).Secció)

                NumeroTram = Me.DataSet11.Trams(i).Tram
                LongitudTram = Me.DataSet11.Trams(i).Longitud
                MaterialTram = ClasseFormigo.EntrarDinsDelComponentDeLaColeccio(IndexFormigo)
                SeccioTram = ClasseSeccions.EntrarDinsDelComponentDeLaColeccio(IndexSeccio)
                ' Span i joins nodes i and i + 1: two spans use nodes 0-1 and 1-2, so this needs
                ' one more node than there are spans, which Button3_Click keeps by adding two
                ' nodes for the first span.
                NuTram1 = Nusos.EntrarDinsDelComponentDeLaColeccio(i)
                NuTram2 = Nusos.EntrarDinsDelComponentDeLaColeccio(i + 1)
                PesPropiTram = Me.DataSet11.Trams(i).PesPropi
                ScuTram = Me.DataSet11.Trams(i).Scu

                Trams.AfegirTram(NumeroTram, LongitudTram, MaterialTram, SeccioTram, NuTram1, NuTram2, PesPropiTram, ScuTram, m_NumeroPuntsDiscretitzacio)

            Next i

            ' The last span is discretised by its own method; all the others use DiscretitzarTram.
            For i = 0 To FilesDatagrid4 - 1
                Trams.EntrarDinsDelComponentDeLaColeccio(i).NombrePuntsPerDiscretitzar = m_NumeroPuntsDiscretitzacio

                If Not Trams.EsDarrerTram(i) Then
                    Trams.EntrarDinsDelComponentDeLaColeccio(i).DiscretitzarTram()
                ElseIf Trams.EsDarrerTram(i) Then
                    Trams.EntrarDinsDelComponentDeLaColeccio(i).DiscretitzarTramEnElCasQueSiguiElDarrer()
                End If
            Next i

            ' After a For loop i is one past its end value, so i > 0 exactly when at least one
            ' span was processed: 3 spans leave i = 3 and 0 spans leave i = 0.
            If i > 0 Then
                Call DibuixarTot(Trams)
                Button1.Enabled = True
            End If

            Dim NumeroDeTrams As Integer
            ' If counting throws or gives zero, the drawing area is cleared instead.
            Try
                NumeroDeTrams = Trams.ComptarNumeroDeTrams
            Catch Ex As Exception
                Call NetejarPantalla()
                Exit Sub
            End Try

            If NumeroDeTrams = 0 Then
                Call NetejarPantalla()
            End If

        End If


    End Sub

    Private Sub DataGridView4_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellMouseLeave
        ' Once shown, leaving any cell moves the selection back to the top-left cell.
        If Not m_TotObert Then Exit Sub
        Me.DataGridView4.Item(0, 0).Selected = True
    End Sub


    Private Sub DataGridView4_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellValueChanged
        With Me.DataGridView4
            ' Edits are ignored while the grid is empty or before Shown; after that each edit
            ' rebuilds and redraws the beam.
            If .Rows.Count = 0 Then
            ElseIf Not m_TotObert Then
            Else
                Call Me.Button5_Click(sender, e)
            End If
        End With
    End Sub

    Private Sub DataGridView4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView4.MouseMove
        ' Runs on every mouse move over the node grid, so ActualitzaCelesDataGridView4 runs far
        ' more often than the data changes.
        ActualitzaCelesDataGridView4()
    End Sub


    Private Sub DataGridView3_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellMouseLeave
        With Me.DataGridView3
            ' Same selection reset as the node grid, but here an empty grid is skipped first.
            If .Rows.Count = 0 Then
            ElseIf Not m_TotObert Then
            Else
                Me.DataGridView3.Item(0, 0).Selected = True
            End If
        End With
    End Sub


    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim NumeroTrams As Integer

        ' With no spans built there is nothing to place tendons on, so the window is not opened.
        NumeroTrams = Trams.ComptarNumeroDeTrams
        If NumeroTrams = 0 Then Exit Sub

        ' From here FrmPrincipal_Paint no longer redraws on this form.
        m_FormulariPrincipalActivat = False
        m_FormulariTendonsActivat = True

        FrmTendons.Cursor = Cursors.Default
        FrmTendons.RadioButton1.Checked = False
        FrmTendons.RadioButton2.Checked = False
        FrmTendons.RadioButton3.Checked = False

        ' All edit modes are cleared so the tendon window opens with no point operation selected.
        FrmTendons.m_VolemAfegirPunt = False
        FrmTendons.m_VolemEditarPunt = False
        FrmTendons.m_VolemEsborrarPunt = False

        FrmTendons.Cursor = Cursors.Default

        ' First time the window is shown; otherwise it is brought forward and the beam redrawn;
        ' the initial points are added in both cases.
        If FrmTendons.m_FrmTendonsObert = False Then
            ' Owned by this modal window, so that a window manager keeps it above it.
            FrmTendons.Show(Me)
            AfegirPuntsInicials()
        Else
            FrmTendons.Select()
            DibuixarTot(Trams)
            AfegirPuntsInicials()
        End If


    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped before drawing so each start yields exactly one redraw.
        Me.Timer1.Stop()
        Call DibuixarTot(Trams)
    End Sub

    Private Sub TancaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TancaToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub DefinirMaterialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefinirMaterialsToolStripMenuItem.Click
        ' Same dialog as Button6, with a title set.
        FrmMaterials = New FrmMaterials.FrmMaterial
        FrmMaterials.Text = "WinPOST - MATERIALS"
        FrmMaterials.ShowDialog()
    End Sub

    Private Sub DefinirSeccionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefinirSeccionsToolStripMenuItem.Click
        FrmSeccions = New ClasseFrmSeccions.FrmSeccions
        FrmSeccions.Text = "WinPOST - SECCIONS"
        FrmSeccions.ShowDialog()
    End Sub

    Private Sub AfegirTramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfegirTramToolStripMenuItem.Click
        ' The menu entries run the same handlers as the span buttons, so both paths behave the
        ' same.
        Call Me.Button3_Click(sender, e)
    End Sub

    Private Sub EsborrarTramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsborrarTramToolStripMenuItem.Click
        Call Me.Button4_Click(sender, e)
    End Sub

    Private Sub ActualitzarDadesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualitzarDadesToolStripMenuItem.Click
        Call Me.Button5_Click(sender, e)
    End Sub

    Private Sub DataGridView3_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellValueChanged
        ' Before Shown, values set while the grid is filled and bound trigger no rebuild.
        If Not m_TotObert Then Exit Sub
        Call Me.Button5_Click(sender, e)
    End Sub

    Private Sub FrmPrincipal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown comes after Load, including after the modal chain started from FrmInici has
        ' returned.
        m_TotObert = True
    End Sub

    ''' <summary>
    ''' The beam is drawn through CreateGraphics, which keeps nothing, so it is drawn again on every
    ''' repaint while this form is the one being drawn on.
    ''' </summary>
    Private Sub FrmPrincipal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' AndAlso stops at the first False, so the span count is never asked of a Trams that is
        ' Nothing.
        If m_FormulariPrincipalActivat AndAlso Trams IsNot Nothing AndAlso Trams.ComptarNumeroDeTrams > 0 Then DibuixarTot(Trams)
    End Sub

    Private Sub OpcionsDeProgramaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpcionsDeProgramaToolStripMenuItem.Click
        FrmDadesPrograma = New FrmDadesPrograma
        FrmDadesPrograma.ShowDialog()
    End Sub


    Private Sub FrmInici_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles FrmInici.FormClosed
        ' Unless the user chose to quit, the start dialog leads straight into the materials
        ' dialog, whose closing can lead on to the sections dialog.
        If Not m_FrmIniciVolemSortir Then
            FrmMaterials = New FrmMaterials.FrmMaterial
            FrmMaterials.Text = "WinPOST - MATERIALS"
            FrmMaterials.ShowDialog()
        Else
            ' Mono ignores a Close made while the form is still loading, so it is posted to run
            ' once the form is up.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Stopped first so the sections dialog is opened at most once per start.
        Timer2.Stop()
        If m_ObertPerPrimerCop Then
            FrmSeccions = New ClasseFrmSeccions.FrmSeccions
            FrmSeccions.Text = "WinPOST - SECCIONS"
            FrmSeccions.ShowDialog()
        End If
    End Sub

    Private Sub FrmInici_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles FrmInici.FormClosing
        ' Read here, before FormClosed uses it to decide between opening the materials dialog and
        ' closing the main form.
        m_FrmIniciVolemSortir = FrmInici.m_VolemSortir
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The button and the user manual menu entry both run ObrirPDF.
        Call ObrirPDF()

    End Sub

    Private Sub ManualDusuariToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualDusuariToolStripMenuItem.Click
        Call ObrirPDF()
    End Sub
End Class
