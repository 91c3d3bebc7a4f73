<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTendons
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTendons))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Button8 = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button7 = New System.Windows.Forms.Button
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataSet31 = New POSTit.DataSet3
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OleDbSelectCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbConnection1 = New Mono.Data.Sqlite.SqliteConnection
        Me.OleDbInsertCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbUpdateCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbDeleteCommand1 = New Mono.Data.Sqlite.SqliteCommand
        Me.OleDbDataAdapter1 = New Mono.Data.Sqlite.SqliteDataAdapter
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TancaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DadesDePostessatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GràfiquesDeLesDadesGeomètriquesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaterialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefinirMaterialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PuntsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AfegirPuntToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EsborrarPuntToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditarPuntToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManualDusuariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CoordZDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.DataGridView2)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(0, 320)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(749, 272)
        Me.Panel1.TabIndex = 1
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(712, 7)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.Button4, "Ajuda")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(348, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(36, 36)
        Me.Button3.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Button3, "Gràfiques de la Geometria del Tendó")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton3.Image = CType(resources.GetObject("RadioButton3.Image"), System.Drawing.Image)
        Me.RadioButton3.Location = New System.Drawing.Point(94, 7)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(43, 36)
        Me.RadioButton3.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.RadioButton3, "Editar Punt")
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton2.Image = CType(resources.GetObject("RadioButton2.Image"), System.Drawing.Image)
        Me.RadioButton2.Location = New System.Drawing.Point(52, 7)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(36, 36)
        Me.RadioButton2.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "Esborrar Punt")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(306, 7)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(36, 36)
        Me.Button8.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.Button8, "Dades de Posttesat")
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton1.Image = CType(resources.GetObject("RadioButton1.Image"), System.Drawing.Image)
        Me.RadioButton1.Location = New System.Drawing.Point(10, 7)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(36, 36)
        Me.RadioButton1.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "Afegir Punt")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(500, 237)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "<--Anterior"
        Me.ToolTip1.SetToolTip(Me.Button7, "Definició del Tram")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.CoordZDataGridViewTextBoxColumn, Me.DistanciaTanPerCentDataGridViewTextBoxColumn, Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.DataGridView2.DataMember = "Punts"
        Me.DataGridView2.DataSource = Me.DataSet31
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DataGridView2.Location = New System.Drawing.Point(10, 49)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView2.Size = New System.Drawing.Size(697, 175)
        Me.DataGridView2.TabIndex = 4
        Me.DataGridView2.TabStop = False
        '
        'DataSet31
        '
        Me.DataSet31.DataSetName = "DataSet3"
        Me.DataSet31.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(662, 237)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Sortir"
        Me.ToolTip1.SetToolTip(Me.Button2, "Sortir")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(581, 237)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Següent ->"
        Me.ToolTip1.SetToolTip(Me.Button1, "Calcular les Pèrdues")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT     Punts.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Punts"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Data Source=|DataDirectory|/Punts.mdb"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO `Punts` (`Punt`, `TramPertany`, `CoordX`, `CoordZ`, `DistanciaTanPerC" & _
            "ent`, `DistanciaEixosGlobals`, `DistPuntInflexio`, `Pendent`) VALUES (?, ?, ?, ?" & _
            ", ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Punt", System.Data.DbType.Int16, 0, "Punt"), New Mono.Data.Sqlite.SqliteParameter("TramPertany", System.Data.DbType.Int32, 0, "TramPertany"), New Mono.Data.Sqlite.SqliteParameter("CoordX", System.Data.DbType.[Double], 0, "CoordX"), New Mono.Data.Sqlite.SqliteParameter("CoordZ", System.Data.DbType.[Double], 0, "CoordZ"), New Mono.Data.Sqlite.SqliteParameter("DistanciaTanPerCent", System.Data.DbType.[Double], 0, "DistanciaTanPerCent"), New Mono.Data.Sqlite.SqliteParameter("DistanciaEixosGlobals", System.Data.DbType.[Double], 0, "DistanciaEixosGlobals"), New Mono.Data.Sqlite.SqliteParameter("DistPuntInflexio", System.Data.DbType.[Double], 0, "DistPuntInflexio"), New Mono.Data.Sqlite.SqliteParameter("Pendent", System.Data.DbType.[Double], 0, "Pendent")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Punt", System.Data.DbType.Int16, 0, "Punt"), New Mono.Data.Sqlite.SqliteParameter("TramPertany", System.Data.DbType.Int32, 0, "TramPertany"), New Mono.Data.Sqlite.SqliteParameter("CoordX", System.Data.DbType.[Double], 0, "CoordX"), New Mono.Data.Sqlite.SqliteParameter("CoordZ", System.Data.DbType.[Double], 0, "CoordZ"), New Mono.Data.Sqlite.SqliteParameter("DistanciaTanPerCent", System.Data.DbType.[Double], 0, "DistanciaTanPerCent"), New Mono.Data.Sqlite.SqliteParameter("DistanciaEixosGlobals", System.Data.DbType.[Double], 0, "DistanciaEixosGlobals"), New Mono.Data.Sqlite.SqliteParameter("DistPuntInflexio", System.Data.DbType.[Double], 0, "DistPuntInflexio"), New Mono.Data.Sqlite.SqliteParameter("Pendent", System.Data.DbType.[Double], 0, "Pendent"), New Mono.Data.Sqlite.SqliteParameter("Original_Punt", System.Data.DbType.Int16, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Punt", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_TramPertany", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TramPertany", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_TramPertany", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TramPertany", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_CoordX", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CoordX", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_CoordX", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CoordX", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_CoordZ", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CoordZ", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_CoordZ", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CoordZ", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_DistanciaTanPerCent", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DistanciaTanPerCent", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_DistanciaTanPerCent", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DistanciaTanPerCent", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_DistanciaEixosGlobals", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DistanciaEixosGlobals", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_DistanciaEixosGlobals", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DistanciaEixosGlobals", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_DistPuntInflexio", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DistPuntInflexio", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_DistPuntInflexio", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DistPuntInflexio", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Pendent", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Pendent", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Pendent", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pendent", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New Mono.Data.Sqlite.SqliteParameter() {New Mono.Data.Sqlite.SqliteParameter("Original_Punt", System.Data.DbType.Int16, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Punt", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_TramPertany", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TramPertany", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_TramPertany", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TramPertany", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_CoordX", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CoordX", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_CoordX", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CoordX", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_CoordZ", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CoordZ", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_CoordZ", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CoordZ", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_DistanciaTanPerCent", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DistanciaTanPerCent", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_DistanciaTanPerCent", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DistanciaTanPerCent", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_DistanciaEixosGlobals", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DistanciaEixosGlobals", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_DistanciaEixosGlobals", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DistanciaEixosGlobals", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_DistPuntInflexio", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DistPuntInflexio", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_DistPuntInflexio", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DistPuntInflexio", System.Data.DataRowVersion.Original, Nothing), New Mono.Data.Sqlite.SqliteParameter("IsNull_Pendent", System.Data.DbType.Int32, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Pendent", System.Data.DataRowVersion.Original, True, Nothing), New Mono.Data.Sqlite.SqliteParameter("Original_Pendent", System.Data.DbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Pendent", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Punts", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Punt", "Punt"), New System.Data.Common.DataColumnMapping("TramPertany", "TramPertany"), New System.Data.Common.DataColumnMapping("CoordX", "CoordX"), New System.Data.Common.DataColumnMapping("CoordZ", "CoordZ"), New System.Data.Common.DataColumnMapping("DistanciaTanPerCent", "DistanciaTanPerCent"), New System.Data.Common.DataColumnMapping("DistanciaEixosGlobals", "DistanciaEixosGlobals"), New System.Data.Common.DataColumnMapping("DistPuntInflexio", "DistPuntInflexio"), New System.Data.Common.DataColumnMapping("Pendent", "Pendent")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'Timer1
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.DadesToolStripMenuItem, Me.MaterialsToolStripMenuItem, Me.PuntsToolStripMenuItem, Me.AjudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(750, 24)
        Me.MenuStrip1.TabIndex = 3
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
        'DadesToolStripMenuItem
        '
        Me.DadesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DadesDePostessatToolStripMenuItem, Me.GràfiquesDeLesDadesGeomètriquesToolStripMenuItem})
        Me.DadesToolStripMenuItem.Name = "DadesToolStripMenuItem"
        Me.DadesToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DadesToolStripMenuItem.Text = "Eines"
        '
        'DadesDePostessatToolStripMenuItem
        '
        Me.DadesDePostessatToolStripMenuItem.Image = CType(resources.GetObject("DadesDePostessatToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DadesDePostessatToolStripMenuItem.Name = "DadesDePostessatToolStripMenuItem"
        Me.DadesDePostessatToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.DadesDePostessatToolStripMenuItem.Text = "Dades de Postessat"
        '
        'GràfiquesDeLesDadesGeomètriquesToolStripMenuItem
        '
        Me.GràfiquesDeLesDadesGeomètriquesToolStripMenuItem.Image = CType(resources.GetObject("GràfiquesDeLesDadesGeomètriquesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GràfiquesDeLesDadesGeomètriquesToolStripMenuItem.Name = "GràfiquesDeLesDadesGeomètriquesToolStripMenuItem"
        Me.GràfiquesDeLesDadesGeomètriquesToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.GràfiquesDeLesDadesGeomètriquesToolStripMenuItem.Text = "Gràfiques de les dades geomètriques"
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
        'PuntsToolStripMenuItem
        '
        Me.PuntsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfegirPuntToolStripMenuItem, Me.EsborrarPuntToolStripMenuItem, Me.EditarPuntToolStripMenuItem})
        Me.PuntsToolStripMenuItem.Name = "PuntsToolStripMenuItem"
        Me.PuntsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.PuntsToolStripMenuItem.Text = "Punts"
        '
        'AfegirPuntToolStripMenuItem
        '
        Me.AfegirPuntToolStripMenuItem.Image = CType(resources.GetObject("AfegirPuntToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AfegirPuntToolStripMenuItem.Name = "AfegirPuntToolStripMenuItem"
        Me.AfegirPuntToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.AfegirPuntToolStripMenuItem.Text = "Afegir Punt"
        '
        'EsborrarPuntToolStripMenuItem
        '
        Me.EsborrarPuntToolStripMenuItem.Image = CType(resources.GetObject("EsborrarPuntToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EsborrarPuntToolStripMenuItem.Name = "EsborrarPuntToolStripMenuItem"
        Me.EsborrarPuntToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.EsborrarPuntToolStripMenuItem.Text = "Esborrar Punt"
        '
        'EditarPuntToolStripMenuItem
        '
        Me.EditarPuntToolStripMenuItem.Image = CType(resources.GetObject("EditarPuntToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditarPuntToolStripMenuItem.Name = "EditarPuntToolStripMenuItem"
        Me.EditarPuntToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.EditarPuntToolStripMenuItem.Text = "Editar Punt"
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
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Punt"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn1.HeaderText = "PUNT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Número de punt"
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TramPertany"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn2.HeaderText = "TRAM que PERTANY"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Tram que pertany el punt"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CoordX"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "COORDENADA X [m]"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Coordenada X sobre el tram que pertany"
        '
        'CoordZDataGridViewTextBoxColumn
        '
        Me.CoordZDataGridViewTextBoxColumn.DataPropertyName = "CoordZ"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.CoordZDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.CoordZDataGridViewTextBoxColumn.HeaderText = "COORDENADA Z [m]"
        Me.CoordZDataGridViewTextBoxColumn.Name = "CoordZDataGridViewTextBoxColumn"
        Me.CoordZDataGridViewTextBoxColumn.ReadOnly = True
        Me.CoordZDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CoordZDataGridViewTextBoxColumn.ToolTipText = "Coordenada Z sobre el tram que pertany"
        '
        'DistanciaTanPerCentDataGridViewTextBoxColumn
        '
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn.DataPropertyName = "DistanciaTanPerCent"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn.HeaderText = "DISTÀNCIA RESPECTE el TRAM [%] "
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn.Name = "DistanciaTanPerCentDataGridViewTextBoxColumn"
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn.ReadOnly = True
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DistanciaTanPerCentDataGridViewTextBoxColumn.ToolTipText = "Distància en % sobre el tram que pertany"
        '
        'DistanciaEixosGlobalsDataGridViewTextBoxColumn
        '
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn.DataPropertyName = "DistanciaEixosGlobals"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn.HeaderText = "DISTÀNCIA EIXOS GLOBALS [m]"
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn.Name = "DistanciaEixosGlobalsDataGridViewTextBoxColumn"
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn.ReadOnly = True
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DistanciaEixosGlobalsDataGridViewTextBoxColumn.ToolTipText = "Distància respecte el llarg de la biga"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DistPuntInflexio"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "DISTÀNCIA PUNT d'INFLEXIÓ[%]"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Distància del punt d'inflexió del tendó (% respecte la distància entre dos punts)"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Pendent"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "PENDENT"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.ToolTipText = "Pendent de sortida del tendó al punt"
        '
        'FrmTendons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(750, 592)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FrmTendons"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinPOST - DEFINICIÓ del TENDÓ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbConnection1 As Mono.Data.Sqlite.SqliteConnection
    Friend WithEvents OleDbInsertCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbUpdateCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbDeleteCommand1 As Mono.Data.Sqlite.SqliteCommand
    Friend WithEvents OleDbDataAdapter1 As Mono.Data.Sqlite.SqliteDataAdapter
    Friend WithEvents PuntDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TramPertanyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipusDadesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoordXDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoordYDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DistPuntInflexioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PendentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DataSet31 As POSTit.DataSet3
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TancaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaterialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefinirMaterialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DadesDePostessatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PuntsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AfegirPuntToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsborrarPuntToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditarPuntToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GràfiquesDeLesDadesGeomètriquesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualDusuariToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoordZDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DistanciaTanPerCentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DistanciaEixosGlobalsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
