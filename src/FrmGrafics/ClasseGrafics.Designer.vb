<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ClasseGrafics
    Inherits System.Windows.Forms.Form

    'El formulari reemplaça Dispose per netejar la llista de components.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)

    End Sub

    'Es requerit pel Disseny de Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: el mètode següent és necessari per al Disseny de Windows Form
    'Pot modificar-se utilitzant-ho al Disseny de Windows Form.
    'No ho modifiqui utilitzant-ho a l'editor de codi.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ArxiuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TancaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TriarColorDeFonsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VeureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VeureTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VeureGràficToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArxiuToolStripMenuItem, Me.EditarToolStripMenuItem, Me.VeureToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1192, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArxiuToolStripMenuItem
        '
        Me.ArxiuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TancaToolStripMenuItem})
        Me.ArxiuToolStripMenuItem.Name = "ArxiuToolStripMenuItem"
        Me.ArxiuToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ArxiuToolStripMenuItem.Text = "Arxiu"
        Me.ArxiuToolStripMenuItem.Visible = False
        '
        'TancaToolStripMenuItem
        '
        Me.TancaToolStripMenuItem.Name = "TancaToolStripMenuItem"
        Me.TancaToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.TancaToolStripMenuItem.Text = "Tanca"
        '
        'EditarToolStripMenuItem
        '
        Me.EditarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TriarColorDeFonsToolStripMenuItem})
        Me.EditarToolStripMenuItem.Name = "EditarToolStripMenuItem"
        Me.EditarToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.EditarToolStripMenuItem.Text = "Editar"
        Me.EditarToolStripMenuItem.Visible = False
        '
        'TriarColorDeFonsToolStripMenuItem
        '
        Me.TriarColorDeFonsToolStripMenuItem.Name = "TriarColorDeFonsToolStripMenuItem"
        Me.TriarColorDeFonsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.TriarColorDeFonsToolStripMenuItem.Text = "Triar color de fons"
        '
        'VeureToolStripMenuItem
        '
        Me.VeureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VeureTextToolStripMenuItem, Me.VeureGràficToolStripMenuItem})
        Me.VeureToolStripMenuItem.Name = "VeureToolStripMenuItem"
        Me.VeureToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.VeureToolStripMenuItem.Text = "Veure"
        '
        'VeureTextToolStripMenuItem
        '
        Me.VeureTextToolStripMenuItem.Name = "VeureTextToolStripMenuItem"
        Me.VeureTextToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.VeureTextToolStripMenuItem.Text = "Veure text"
        '
        'VeureGràficToolStripMenuItem
        '
        Me.VeureGràficToolStripMenuItem.Name = "VeureGràficToolStripMenuItem"
        Me.VeureGràficToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.VeureGràficToolStripMenuItem.Text = "Veure gràfic"
        Me.VeureGràficToolStripMenuItem.Visible = False
        '
        'ClasseGrafics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1192, 757)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ClasseGrafics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gràfica"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

     End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArxiuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TriarColorDeFonsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeureTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeureGràficToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TancaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
