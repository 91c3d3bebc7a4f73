<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipal))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.NusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipusDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.MaterialDataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataSet21 = New POSTit.DataSet2
        Me.Button5 = New System.Windows.Forms.Button
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.TramDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LongitudDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaterialDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.SeccióDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.PesPropi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Scu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataSet11 = New POSTit.DataSet1
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OleDbSelectCommand2 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbConnection2 = New Mono.Data.Sqlite.SqliteConnection
        Me.OleDbInsertCommand2 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbUpdateCommand2 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbDeleteCommand2 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbDataAdapter2 = New Mono.Data.Sqlite.SqliteDataAdapter
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TancaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpcionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpcionsDeProgramaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaterialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefinirMaterialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SeccionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefinirSeccionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AfegirTramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EsborrarTramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActualitzarDadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManualDusuariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OleDbSelectCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbConnection1 = New Mono.Data.Sqlite.SqliteConnection
        Me.OleDbInsertCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbUpdateCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbDeleteCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbDataAdapter1 = New Mono.Data.Sqlite.SqliteDataAdapter
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.DataGridView4)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.DataGridView3)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(1, 320)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(749, 272)
        Me.Panel1.TabIndex = 0
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(719, 7)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(25, 25)
        Me.Button8.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.Button8, "Ajuda")
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(302, 7)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(36, 36)
        Me.Button7.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.Button7, "Seccions")
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(264, 7)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(36, 36)
        Me.Button6.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button6, "Materials")
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AllowUserToResizeColumns = False
        Me.DataGridView4.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.PaleTurquoise
        Me.DataGridView4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView4.AutoGenerateColumns = False
        Me.DataGridView4.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView4.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NusDataGridViewTextBoxColumn, Me.TipusDataGridViewComboBoxColumn, Me.MaterialDataGridViewComboBoxColumn2, Me.SeccióPilarInferiorDataGridViewComboBoxColumn, Me.LongitudPilarInferiorDataGridViewTextBoxColumn, Me.SeccióPilarSuperiorDataGridViewComboBoxColumn, Me.LongitudPilarSuperiorDataGridViewTextBoxColumn})
        Me.DataGridView4.DataMember = "Nusos"
        Me.DataGridView4.DataSource = Me.DataSet21
        Me.DataGridView4.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView4.Location = New System.Drawing.Point(359, 49)
        Me.DataGridView4.MultiSelect = False
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.RowHeadersVisible = False
        Me.DataGridView4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView4.Size = New System.Drawing.Size(297, 182)
        Me.DataGridView4.TabIndex = 9
        Me.DataGridView4.TabStop = False
        '
        'NusDataGridViewTextBoxColumn
        '
        Me.NusDataGridViewTextBoxColumn.DataPropertyName = "Nus"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.NusDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.NusDataGridViewTextBoxColumn.HeaderText = "NUS"
        Me.NusDataGridViewTextBoxColumn.Name = "NusDataGridViewTextBoxColumn"
        Me.NusDataGridViewTextBoxColumn.ReadOnly = True
        Me.NusDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NusDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NusDataGridViewTextBoxColumn.ToolTipText = "Número de Nusos"
        Me.NusDataGridViewTextBoxColumn.Width = 50
        '
        'TipusDataGridViewComboBoxColumn
        '
        Me.TipusDataGridViewComboBoxColumn.DataPropertyName = "Tipus"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle24.Format = "Lliure"
        DataGridViewCellStyle24.NullValue = "Articulat"
        Me.TipusDataGridViewComboBoxColumn.DefaultCellStyle = DataGridViewCellStyle24
        Me.TipusDataGridViewComboBoxColumn.HeaderText = "TIPUS"
        Me.TipusDataGridViewComboBoxColumn.Items.AddRange(New Object() {"Lliure", "Articulat", "Encastat", "Pilar Inferior", "Pilar Superior", "Pilar Sup i Inf"})
        Me.TipusDataGridViewComboBoxColumn.Name = "TipusDataGridViewComboBoxColumn"
        Me.TipusDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TipusDataGridViewComboBoxColumn.ToolTipText = "Tipus de Nus"
        '
        'MaterialDataGridViewComboBoxColumn2
        '
        Me.MaterialDataGridViewComboBoxColumn2.DataPropertyName = "Material"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle25.NullValue = "Selecciona"
        Me.MaterialDataGridViewComboBoxColumn2.DefaultCellStyle = DataGridViewCellStyle25
        Me.MaterialDataGridViewComboBoxColumn2.HeaderText = "MATERIAL PILARS"
        Me.MaterialDataGridViewComboBoxColumn2.Name = "MaterialDataGridViewComboBoxColumn2"
        Me.MaterialDataGridViewComboBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MaterialDataGridViewComboBoxColumn2.ToolTipText = "Material Dels Pilars"
        '
        'SeccióPilarInferiorDataGridViewComboBoxColumn
        '
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn.DataPropertyName = "SeccióPilarInferior"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle20.NullValue = "Selecciona"
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn.DefaultCellStyle = DataGridViewCellStyle20
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn.HeaderText = "SECCIÓ PILAR INFERIOR"
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn.Name = "SeccióPilarInferiorDataGridViewComboBoxColumn"
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn.ToolTipText = "Secció del Pilar Inferior"
        Me.SeccióPilarInferiorDataGridViewComboBoxColumn.Width = 110
        '
        'LongitudPilarInferiorDataGridViewTextBoxColumn
        '
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.DataPropertyName = "LongitudPilarInferior"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = "3"
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle21
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.HeaderText = "LONGITUD PILAR INFERIOR [m]"
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.Name = "LongitudPilarInferiorDataGridViewTextBoxColumn"
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.ToolTipText = "Longitud del Pilar Inferior"
        Me.LongitudPilarInferiorDataGridViewTextBoxColumn.Width = 120
        '
        'SeccióPilarSuperiorDataGridViewComboBoxColumn
        '
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.DataPropertyName = "SeccióPilarSuperior"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle22.NullValue = "Selecciona"
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.DefaultCellStyle = DataGridViewCellStyle22
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.HeaderText = "SECCIÓ PILAR SUPERIOR"
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.Name = "SeccióPilarSuperiorDataGridViewComboBoxColumn"
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.ToolTipText = "Secció del Pilar Superior"
        Me.SeccióPilarSuperiorDataGridViewComboBoxColumn.Width = 110
        '
        'LongitudPilarSuperiorDataGridViewTextBoxColumn
        '
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.DataPropertyName = "LongitudPilarSuperior"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "3"
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle23
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.HeaderText = "LONGITUD PILAR SUPERIOR [m]"
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.Name = "LongitudPilarSuperiorDataGridViewTextBoxColumn"
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.ToolTipText = "Longitud del Pilar Superior"
        Me.LongitudPilarSuperiorDataGridViewTextBoxColumn.Width = 120
        '
        'DataSet21
        '
        Me.DataSet21.DataSetName = "DataSet2"
        Me.DataSet21.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(359, 7)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 36)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Redibuixa"
        Me.ToolTip1.SetToolTip(Me.Button5, "Actualitza Dades")
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToResizeColumns = False
        Me.DataGridView3.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView3.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TramDataGridViewTextBoxColumn, Me.LongitudDataGridViewTextBoxColumn, Me.MaterialDataGridViewComboBoxColumn, Me.SeccióDataGridViewComboBoxColumn, Me.PesPropi, Me.Scu})
        Me.DataGridView3.DataMember = "Trams"
        Me.DataGridView3.DataSource = Me.DataSet11
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DataGridView3.Location = New System.Drawing.Point(10, 49)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersVisible = False
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridView3.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView3.Size = New System.Drawing.Size(328, 182)
        Me.DataGridView3.TabIndex = 4
        Me.DataGridView3.TabStop = False
        '
        'TramDataGridViewTextBoxColumn
        '
        Me.TramDataGridViewTextBoxColumn.DataPropertyName = "Tram"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.TramDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.TramDataGridViewTextBoxColumn.HeaderText = "TRAM"
        Me.TramDataGridViewTextBoxColumn.Name = "TramDataGridViewTextBoxColumn"
        Me.TramDataGridViewTextBoxColumn.ReadOnly = True
        Me.TramDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TramDataGridViewTextBoxColumn.ToolTipText = "Número de Tram"
        Me.TramDataGridViewTextBoxColumn.Width = 50
        '
        'LongitudDataGridViewTextBoxColumn
        '
        Me.LongitudDataGridViewTextBoxColumn.DataPropertyName = "Longitud"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle8.Format = "N2"
        Me.LongitudDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.LongitudDataGridViewTextBoxColumn.HeaderText = "LONGITUD [m]"
        Me.LongitudDataGridViewTextBoxColumn.Name = "LongitudDataGridViewTextBoxColumn"
        Me.LongitudDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LongitudDataGridViewTextBoxColumn.ToolTipText = "Longitud del Tram"
        Me.LongitudDataGridViewTextBoxColumn.Width = 80
        '
        'MaterialDataGridViewComboBoxColumn
        '
        Me.MaterialDataGridViewComboBoxColumn.DataPropertyName = "Material"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.NullValue = "Selecciona"
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        Me.MaterialDataGridViewComboBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.MaterialDataGridViewComboBoxColumn.HeaderText = "MATERIAL"
        Me.MaterialDataGridViewComboBoxColumn.Name = "MaterialDataGridViewComboBoxColumn"
        Me.MaterialDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MaterialDataGridViewComboBoxColumn.ToolTipText = "Material del Tram"
        '
        'SeccióDataGridViewComboBoxColumn
        '
        Me.SeccióDataGridViewComboBoxColumn.DataPropertyName = "Secció"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle9.NullValue = "Selecciona"
        Me.SeccióDataGridViewComboBoxColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.SeccióDataGridViewComboBoxColumn.HeaderText = "SECCIÓ"
        Me.SeccióDataGridViewComboBoxColumn.Name = "SeccióDataGridViewComboBoxColumn"
        Me.SeccióDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SeccióDataGridViewComboBoxColumn.ToolTipText = "Secció del Tram"
        '
        'PesPropi
        '
        Me.PesPropi.DataPropertyName = "PesPropi"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.PesPropi.DefaultCellStyle = DataGridViewCellStyle15
        Me.PesPropi.HeaderText = "C.M. [KN/m]"
        Me.PesPropi.Name = "PesPropi"
        Me.PesPropi.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PesPropi.ToolTipText = "Càrregues Mortes "
        Me.PesPropi.Width = 85
        '
        'Scu
        '
        Me.Scu.DataPropertyName = "Scu"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.Scu.DefaultCellStyle = DataGridViewCellStyle16
        Me.Scu.HeaderText = "S.C.U. [KN/m]"
        Me.Scu.Name = "Scu"
        Me.Scu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Scu.ToolTipText = "Sobre càrrega d'ús"
        Me.Scu.Width = 85
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(48, 7)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(36, 36)
        Me.Button4.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Button4, "Eliminar Tram")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(10, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(36, 36)
        Me.Button3.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button3, "Afegir Tram")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(662, 237)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Sortir"
        Me.ToolTip1.SetToolTip(Me.Button2, "Sortir del Programa")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(581, 236)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Següent-->"
        Me.ToolTip1.SetToolTip(Me.Button1, "Definició del Tendó")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT     Nus, Tipus, Material, SeccióPilarInferior, LongitudPilarInferior, S" & _
            "eccióPilarSuperior, LongitudPilarSuperior" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Nusos"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection2
        '
        'OleDbConnection2
        '
        Me.OleDbConnection2.ConnectionString = "Data Source=|DataDirectory|/NusosTrams.mdb"
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO `Nusos` (`Nus`, `Tipus`, `Material`, `SeccióPilarInferior`, `LongitudP" & _
            "ilarInferior`, `SeccióPilarSuperior`, `LongitudPilarSuperior`) VALUES (?, ?, ?, ?" & _
            ", ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection2
        Me.OleDbInsertCommand2.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Nus", System.Data.DbType.Int16, 0, "Nus"), New Mono.Data.Sqlite.SqliteParameter("Tipus", System.Data.DbType.[String], 0, "Tipus"), New Mono.Data.Sqlite.SqliteParameter("Material", System.Data.DbType.[String], 0, "Material"), New Mono.Data.Sqlite.SqliteParameter("SeccióPilarInferior", System.Data.DbType.[String], 0, "SeccióPilarInferior"), New Mono.Data.Sqlite.SqliteParameter("LongitudPilarInferior", System.Data.DbType.[Double], 0, "LongitudPilarInferior"), New Mono.Data.Sqlite.SqliteParameter("SeccióPilarSuperior", System.Data.DbType.[String], 0, "SeccióPilarSuperior"), New Mono.Data.Sqlite.SqliteParameter("LongitudPilarSuperior", System.Data.DbType.[Double], 0, "LongitudPilarSuperior")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection2
        Me.OleDbUpdateCommand2.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Nus", System.Data.DbType.Int16, 0, "Nus"), New Mono.Data.Sqlite.SqliteParameter("Tipus", System.Data.DbType.[String], 0, "Tipus"), New Mono.Data.Sqlite.SqliteParameter("Material", System.Data.DbType.[String], 0, "Material"), New Mono.Data.Sqlite.SqliteParameter("SeccióPilarInferior", System.Data.DbType.[String], 0, "SeccióPilarInferior"), New Mono.Data.Sqlite.SqliteParameter("LongitudPilarInferior", System.Data.DbType.[Double], 0, "LongitudPilarInferior"), New Mono.Data.Sqlite.SqliteParameter("SeccióPilarSuperior", System.Data.DbType.[String], 0, "SeccióPilarSuperior"), New Mono.Data.Sqlite.SqliteParameter("LongitudPilarSuperior", System.Data.DbType.[Double], 0, "LongitudPilarSuperior"), New Mono.Data.Sqlite.SqliteParameter("Original_Nus", System.Data.DbType.Int16, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nus", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Tipus", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tipus", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Tipus", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tipus", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Material", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Material", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_SeccióPilarInferior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SeccióPilarInferior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_SeccióPilarInferior", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SeccióPilarInferior", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_LongitudPilarInferior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LongitudPilarInferior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_LongitudPilarInferior", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongitudPilarInferior", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_SeccióPilarSuperior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SeccióPilarSuperior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_SeccióPilarSuperior", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SeccióPilarSuperior", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_LongitudPilarSuperior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LongitudPilarSuperior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_LongitudPilarSuperior", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongitudPilarSuperior", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection2
        Me.OleDbDeleteCommand2.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Original_Nus", System.Data.DbType.Int16, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nus", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Tipus", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tipus", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Tipus", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tipus", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Material", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Material", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_SeccióPilarInferior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SeccióPilarInferior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_SeccióPilarInferior", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SeccióPilarInferior", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_LongitudPilarInferior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LongitudPilarInferior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_LongitudPilarInferior", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongitudPilarInferior", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_SeccióPilarSuperior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SeccióPilarSuperior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_SeccióPilarSuperior", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SeccióPilarSuperior", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_LongitudPilarSuperior", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LongitudPilarSuperior", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_LongitudPilarSuperior", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongitudPilarSuperior", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.DeleteCommand = Me.OleDbDeleteCommand2
        Me.OleDbDataAdapter2.InsertCommand = Me.OleDbInsertCommand2
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Nusos", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Nus", "Nus"), New System.Data.Common.DataColumnMapping("Tipus", "Tipus"), New System.Data.Common.DataColumnMapping("Material", "Material"), New System.Data.Common.DataColumnMapping("SeccióPilarInferior", "SeccióPilarInferior"), New System.Data.Common.DataColumnMapping("LongitudPilarInferior", "LongitudPilarInferior"), New System.Data.Common.DataColumnMapping("SeccióPilarSuperior", "SeccióPilarSuperior"), New System.Data.Common.DataColumnMapping("LongitudPilarSuperior", "LongitudPilarSuperior")})})
        Me.OleDbDataAdapter2.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'Timer1
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.OpcionsToolStripMenuItem, Me.MaterialsToolStripMenuItem, Me.SeccionsToolStripMenuItem, Me.TramToolStripMenuItem, Me.AjudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(750, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TancaToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem1.Text = "Arxiu"
        '
        'TancaToolStripMenuItem
        '
        Me.TancaToolStripMenuItem.Image = CType(resources.GetObject("TancaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TancaToolStripMenuItem.Name = "TancaToolStripMenuItem"
        Me.TancaToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.TancaToolStripMenuItem.Text = "Sortir"
        '
        'OpcionsToolStripMenuItem
        '
        Me.OpcionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpcionsDeProgramaToolStripMenuItem})
        Me.OpcionsToolStripMenuItem.Name = "OpcionsToolStripMenuItem"
        Me.OpcionsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.OpcionsToolStripMenuItem.Text = "Eines"
        '
        'OpcionsDeProgramaToolStripMenuItem
        '
        Me.OpcionsDeProgramaToolStripMenuItem.Name = "OpcionsDeProgramaToolStripMenuItem"
        Me.OpcionsDeProgramaToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.OpcionsDeProgramaToolStripMenuItem.Text = "Opcions de Programa"
        '
        'MaterialsToolStripMenuItem
        '
        Me.MaterialsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefinirMaterialsToolStripMenuItem})
        Me.MaterialsToolStripMenuItem.Name = "MaterialsToolStripMenuItem"
        Me.MaterialsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.MaterialsToolStripMenuItem.Text = "Materials"
        '
        'DefinirMaterialsToolStripMenuItem
        '
        Me.DefinirMaterialsToolStripMenuItem.Image = CType(resources.GetObject("DefinirMaterialsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefinirMaterialsToolStripMenuItem.Name = "DefinirMaterialsToolStripMenuItem"
        Me.DefinirMaterialsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.DefinirMaterialsToolStripMenuItem.Text = "Definir Materials"
        '
        'SeccionsToolStripMenuItem
        '
        Me.SeccionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefinirSeccionsToolStripMenuItem})
        Me.SeccionsToolStripMenuItem.Name = "SeccionsToolStripMenuItem"
        Me.SeccionsToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.SeccionsToolStripMenuItem.Text = "Seccions"
        '
        'DefinirSeccionsToolStripMenuItem
        '
        Me.DefinirSeccionsToolStripMenuItem.Image = CType(resources.GetObject("DefinirSeccionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefinirSeccionsToolStripMenuItem.Name = "DefinirSeccionsToolStripMenuItem"
        Me.DefinirSeccionsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DefinirSeccionsToolStripMenuItem.Text = "Definir Seccions"
        '
        'TramToolStripMenuItem
        '
        Me.TramToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfegirTramToolStripMenuItem, Me.EsborrarTramToolStripMenuItem, Me.ActualitzarDadesToolStripMenuItem})
        Me.TramToolStripMenuItem.Name = "TramToolStripMenuItem"
        Me.TramToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.TramToolStripMenuItem.Text = "Tram"
        '
        'AfegirTramToolStripMenuItem
        '
        Me.AfegirTramToolStripMenuItem.Enabled = False
        Me.AfegirTramToolStripMenuItem.Image = CType(resources.GetObject("AfegirTramToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AfegirTramToolStripMenuItem.Name = "AfegirTramToolStripMenuItem"
        Me.AfegirTramToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AfegirTramToolStripMenuItem.Text = "Afegir Tram"
        '
        'EsborrarTramToolStripMenuItem
        '
        Me.EsborrarTramToolStripMenuItem.Enabled = False
        Me.EsborrarTramToolStripMenuItem.Image = CType(resources.GetObject("EsborrarTramToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EsborrarTramToolStripMenuItem.Name = "EsborrarTramToolStripMenuItem"
        Me.EsborrarTramToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.EsborrarTramToolStripMenuItem.Text = "Esborrar Tram"
        '
        'ActualitzarDadesToolStripMenuItem
        '
        Me.ActualitzarDadesToolStripMenuItem.Enabled = False
        Me.ActualitzarDadesToolStripMenuItem.Image = CType(resources.GetObject("ActualitzarDadesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActualitzarDadesToolStripMenuItem.Name = "ActualitzarDadesToolStripMenuItem"
        Me.ActualitzarDadesToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ActualitzarDadesToolStripMenuItem.Text = "Actualitzar Dades"
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManualDusuariToolStripMenuItem})
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.AjudaToolStripMenuItem.Text = "Ajuda"
        '
        'ManualDusuariToolStripMenuItem
        '
        Me.ManualDusuariToolStripMenuItem.Image = CType(resources.GetObject("ManualDusuariToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManualDusuariToolStripMenuItem.Name = "ManualDusuariToolStripMenuItem"
        Me.ManualDusuariToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ManualDusuariToolStripMenuItem.Text = "Manual d'usuari"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT     Trams.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Trams"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Data Source=|DataDirectory|/Trams.mdb"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO `Trams` (`Tram`, `Longitud`, `Material`, `Secció`, `PesPropi`, `Scu`)" & _
            " VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Tram", System.Data.DbType.Int16, 0, "Tram"), New Mono.Data.Sqlite.SqliteParameter("Longitud", System.Data.DbType.[Double], 0, "Longitud"), New Mono.Data.Sqlite.SqliteParameter("Material", System.Data.DbType.[String], 0, "Material"), New Mono.Data.Sqlite.SqliteParameter("Secció", System.Data.DbType.[String], 0, "Secció"), New Mono.Data.Sqlite.SqliteParameter("PesPropi", System.Data.DbType.[Double], 0, "PesPropi"), New Mono.Data.Sqlite.SqliteParameter("Scu", System.Data.DbType.[Double], 0, "Scu")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Tram", System.Data.DbType.Int16, 0, "Tram"), New Mono.Data.Sqlite.SqliteParameter("Longitud", System.Data.DbType.[Double], 0, "Longitud"), New Mono.Data.Sqlite.SqliteParameter("Material", System.Data.DbType.[String], 0, "Material"), New Mono.Data.Sqlite.SqliteParameter("Secció", System.Data.DbType.[String], 0, "Secció"), New Mono.Data.Sqlite.SqliteParameter("PesPropi", System.Data.DbType.[Double], 0, "PesPropi"), New Mono.Data.Sqlite.SqliteParameter("Scu", System.Data.DbType.[Double], 0, "Scu"), New Mono.Data.Sqlite.SqliteParameter("Original_Tram", System.Data.DbType.Int16, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tram", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Longitud", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Longitud", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Longitud", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Longitud", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Material", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Material", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Secció", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Secció", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Secció", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Secció", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_PesPropi", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PesPropi", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_PesPropi", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PesPropi", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Scu", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Scu", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Scu", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Scu", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Original_Tram", System.Data.DbType.Int16, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tram", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Longitud", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Longitud", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Longitud", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Longitud", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Material", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Material", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Material", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Secció", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Secció", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Secció", System.Data.DbType.[String], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Secció", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_PesPropi", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PesPropi", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_PesPropi", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PesPropi", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Scu", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Scu", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Scu", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Scu", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Trams", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Tram", "Tram"), New System.Data.Common.DataColumnMapping("Longitud", "Longitud"), New System.Data.Common.DataColumnMapping("Material", "Material"), New System.Data.Common.DataColumnMapping("Secció", "Secció"), New System.Data.Common.DataColumnMapping("PesPropi", "PesPropi"), New System.Data.Common.DataColumnMapping("Scu", "Scu")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'Timer2
        '
        '
        'FrmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(750, 592)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinPOST - DEFINICIÓ dels TRAMS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents OleDbSelectCommand2 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbInsertCommand2 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbUpdateCommand2 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbDeleteCommand2 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbDataAdapter2 As Mono.Data.Sqlite.SqliteDataAdapter
    Friend WithEvents DataSet21 As DataSet2
    Friend WithEvents OleDbConnection2 As Mono.Data.Sqlite.SqliteConnection
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TancaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpcionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpcionsDeProgramaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaterialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefinirMaterialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeccionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefinirSeccionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AfegirTramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsborrarTramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualitzarDadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OleDbSelectCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbConnection1 As Mono.Data.Sqlite.SqliteConnection
    Friend WithEvents OleDbInsertCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbUpdateCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbDeleteCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbDataAdapter1 As Mono.Data.Sqlite.SqliteDataAdapter
    Friend WithEvents DataSet11 As DataSet1
    Friend WithEvents TramDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongitudDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaterialDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents SeccióDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents PesPropi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents NusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipusDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents MaterialDataGridViewComboBoxColumn2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents SeccióPilarInferiorDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents LongitudPilarInferiorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeccióPilarSuperiorDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents LongitudPilarSuperiorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualDusuariToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
