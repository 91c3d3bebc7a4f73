/*
 * Lets the user build a project's concrete, active steel and passive steel materials from three
 * catalogue databases. On load, every code table of each catalogue is read into a DataSet and
 * shown as a tree. Afegir copies the selected row's values into the matching collection and its
 * list, and Esborrar removes by list index. Nou adds a user passive steel, and Editar rewrites a
 * user active or passive steel, both in the Usuari table and in memory, then refill the tree. List
 * index, collection index and tree child index stand for the same row, so each change updates its
 * collection, list and DataSet together.
 */
namespace FrmMaterials;

using System;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Mono.Data.Sqlite;

/// <summary>
/// The project's materials. The form owns three collections, which the caller fills in its Load
/// handler and copies back in FormClosing when m_TotEstaAcceptat is set (Acceptar). Each family
/// has a tree of the code tables of its catalogue (BaseDades*.mdb beside the program) and a list
/// of the project's materials, in the same order as its collection.
/// </summary>
[DesignerGenerated()]
public class FrmMaterial : System.Windows.Forms.Form
{
    /// <summary>
    /// The constructor adds a weak reference to each form built, so the list does not keep closed
    /// forms alive.
    /// </summary>
    private static List<WeakReference> __ENCList = new List<WeakReference>();

    private System.ComponentModel.IContainer components;

    // Form overrides dispose to clean up the component list.
    [DebuggerNonUserCode()]
    protected override void Dispose(bool disposing)
    {
        if (disposing && components is not null)
        {
            components.Dispose();
        }

        // Runs whether or not components exists, so the designer-created controls are disposed by
        // the base form.
        base.Dispose(disposing);
    }

    public FrmMaterial()
    {
        __ENCList.Add(new WeakReference(this));
        // Starts false, so closing by any route other than Acceptar leaves the caller's materials
        // as they were.
        m_TotEstaAcceptat = false;

        // Aquesta crida és requerida pel Dissenyador de Windows Forms.
        InitializeComponent();
        // Attached here, so it runs before the caller's Load handler fills the collections.
        Load += FrmMaterial_Load;
    }
    // NOTE: The following procedure is required by the Windows Form Designer
    // It can be modified using the Windows Form Designer.  
    // Do not modify it using the code editor.
    [DebuggerStepThrough()]
    private void InitializeComponent()
    {
        GroupBox1 = new System.Windows.Forms.GroupBox();
        Label2 = new System.Windows.Forms.Label();
        TreeView1 = new System.Windows.Forms.TreeView();
        Button3 = new System.Windows.Forms.Button();
        Label3 = new System.Windows.Forms.Label();
        ListBox1 = new System.Windows.Forms.ListBox();
        Button4 = new System.Windows.Forms.Button();
        GroupBox2 = new System.Windows.Forms.GroupBox();
        Label4 = new System.Windows.Forms.Label();
        TreeView2 = new System.Windows.Forms.TreeView();
        Button5 = new System.Windows.Forms.Button();
        Button7 = new System.Windows.Forms.Button();
        Label5 = new System.Windows.Forms.Label();
        ListBox2 = new System.Windows.Forms.ListBox();
        Button6 = new System.Windows.Forms.Button();
        GroupBox3 = new System.Windows.Forms.GroupBox();
        Label6 = new System.Windows.Forms.Label();
        TreeView3 = new System.Windows.Forms.TreeView();
        Button8 = new System.Windows.Forms.Button();
        Button10 = new System.Windows.Forms.Button();
        Button11 = new System.Windows.Forms.Button();
        Label7 = new System.Windows.Forms.Label();
        ListBox3 = new System.Windows.Forms.ListBox();
        Button9 = new System.Windows.Forms.Button();
        Button2 = new System.Windows.Forms.Button();
        Button1 = new System.Windows.Forms.Button();
        GroupBox1.SuspendLayout();
        GroupBox2.SuspendLayout();
        GroupBox3.SuspendLayout();
        this.SuspendLayout();
        // 
        // GroupBox1
        // 
        this.GroupBox1.Controls.Add(this.Label2);
        this.GroupBox1.Controls.Add(this.TreeView1);
        this.GroupBox1.Controls.Add(this.Button3);
        this.GroupBox1.Controls.Add(this.Label3);
        this.GroupBox1.Controls.Add(this.ListBox1);
        this.GroupBox1.Controls.Add(this.Button4);
        this.GroupBox1.ForeColor = System.Drawing.SystemColors.Desktop;
        this.GroupBox1.Location = new System.Drawing.Point(12, 12);
        this.GroupBox1.Name = "GroupBox1";
        this.GroupBox1.Size = new System.Drawing.Size(250, 410);
        this.GroupBox1.TabIndex = 0;
        this.GroupBox1.TabStop = false;
        this.GroupBox1.Text = " Formigó";
        // 
        // Label2
        // 
        this.Label2.AutoSize = true;
        this.Label2.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label2.Location = new System.Drawing.Point(8, 20);
        this.Label2.Name = "Label2";
        this.Label2.Text = "Taules de la normativa:";
        // 
        // TreeView1
        // 
        this.TreeView1.HideSelection = false;
        this.TreeView1.Location = new System.Drawing.Point(8, 38);
        this.TreeView1.Name = "TreeView1";
        this.TreeView1.Size = new System.Drawing.Size(234, 170);
        this.TreeView1.TabIndex = 1;
        // 
        // Button3
        // 
        this.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button3.Location = new System.Drawing.Point(8, 214);
        this.Button3.Name = "Button3";
        this.Button3.Size = new System.Drawing.Size(75, 23);
        this.Button3.TabIndex = 2;
        this.Button3.Text = "Afegir";
        this.Button3.Click += new System.EventHandler(this.Button3_Click);
        // 
        // Label3
        // 
        this.Label3.AutoSize = true;
        this.Label3.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label3.Location = new System.Drawing.Point(8, 246);
        this.Label3.Name = "Label3";
        this.Label3.Text = "Formigons del projecte:";
        // 
        // ListBox1
        // 
        this.ListBox1.Location = new System.Drawing.Point(8, 264);
        this.ListBox1.Name = "ListBox1";
        this.ListBox1.Size = new System.Drawing.Size(234, 108);
        this.ListBox1.TabIndex = 3;
        // 
        // Button4
        // 
        this.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button4.Location = new System.Drawing.Point(8, 378);
        this.Button4.Name = "Button4";
        this.Button4.Size = new System.Drawing.Size(75, 23);
        this.Button4.TabIndex = 4;
        this.Button4.Text = "Esborrar";
        this.Button4.Click += new System.EventHandler(this.Button4_Click);
        // 
        // GroupBox2
        // 
        this.GroupBox2.Controls.Add(this.Label4);
        this.GroupBox2.Controls.Add(this.TreeView2);
        this.GroupBox2.Controls.Add(this.Button5);
        this.GroupBox2.Controls.Add(this.Button7);
        this.GroupBox2.Controls.Add(this.Label5);
        this.GroupBox2.Controls.Add(this.ListBox2);
        this.GroupBox2.Controls.Add(this.Button6);
        this.GroupBox2.ForeColor = System.Drawing.SystemColors.Desktop;
        this.GroupBox2.Location = new System.Drawing.Point(270, 12);
        this.GroupBox2.Name = "GroupBox2";
        this.GroupBox2.Size = new System.Drawing.Size(250, 410);
        this.GroupBox2.TabIndex = 5;
        this.GroupBox2.TabStop = false;
        this.GroupBox2.Text = " Acer Actiu";
        // 
        // Label4
        // 
        this.Label4.AutoSize = true;
        this.Label4.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label4.Location = new System.Drawing.Point(8, 20);
        this.Label4.Name = "Label4";
        this.Label4.Text = "Taules de la normativa:";
        // 
        // TreeView2
        // 
        this.TreeView2.HideSelection = false;
        this.TreeView2.Location = new System.Drawing.Point(8, 38);
        this.TreeView2.Name = "TreeView2";
        this.TreeView2.Size = new System.Drawing.Size(234, 170);
        this.TreeView2.TabIndex = 6;
        // 
        // Button5
        // 
        this.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button5.Location = new System.Drawing.Point(8, 214);
        this.Button5.Name = "Button5";
        this.Button5.Size = new System.Drawing.Size(75, 23);
        this.Button5.TabIndex = 7;
        this.Button5.Text = "Afegir";
        this.Button5.Click += new System.EventHandler(this.Button5_Click);
        // 
        // Button7
        // 
        this.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button7.Location = new System.Drawing.Point(167, 214);
        this.Button7.Name = "Button7";
        this.Button7.Size = new System.Drawing.Size(75, 23);
        this.Button7.TabIndex = 8;
        this.Button7.Text = "Editar";
        this.Button7.Click += new System.EventHandler(this.Button7_Click);
        // 
        // Label5
        // 
        this.Label5.AutoSize = true;
        this.Label5.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label5.Location = new System.Drawing.Point(8, 246);
        this.Label5.Name = "Label5";
        this.Label5.Text = "Acers actius del projecte:";
        // 
        // ListBox2
        // 
        this.ListBox2.Location = new System.Drawing.Point(8, 264);
        this.ListBox2.Name = "ListBox2";
        this.ListBox2.Size = new System.Drawing.Size(234, 108);
        this.ListBox2.TabIndex = 9;
        // 
        // Button6
        // 
        this.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button6.Location = new System.Drawing.Point(8, 378);
        this.Button6.Name = "Button6";
        this.Button6.Size = new System.Drawing.Size(75, 23);
        this.Button6.TabIndex = 10;
        this.Button6.Text = "Esborrar";
        this.Button6.Click += new System.EventHandler(this.Button6_Click);
        // 
        // GroupBox3
        // 
        this.GroupBox3.Controls.Add(this.Label6);
        this.GroupBox3.Controls.Add(this.TreeView3);
        this.GroupBox3.Controls.Add(this.Button8);
        this.GroupBox3.Controls.Add(this.Button10);
        this.GroupBox3.Controls.Add(this.Button11);
        this.GroupBox3.Controls.Add(this.Label7);
        this.GroupBox3.Controls.Add(this.ListBox3);
        this.GroupBox3.Controls.Add(this.Button9);
        this.GroupBox3.ForeColor = System.Drawing.SystemColors.Desktop;
        this.GroupBox3.Location = new System.Drawing.Point(528, 12);
        this.GroupBox3.Name = "GroupBox3";
        this.GroupBox3.Size = new System.Drawing.Size(250, 410);
        this.GroupBox3.TabIndex = 11;
        this.GroupBox3.TabStop = false;
        this.GroupBox3.Text = " Acer Passiu";
        // 
        // Label6
        // 
        this.Label6.AutoSize = true;
        this.Label6.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label6.Location = new System.Drawing.Point(8, 20);
        this.Label6.Name = "Label6";
        this.Label6.Text = "Taules de la normativa:";
        // 
        // TreeView3
        // 
        this.TreeView3.HideSelection = false;
        this.TreeView3.Location = new System.Drawing.Point(8, 38);
        this.TreeView3.Name = "TreeView3";
        this.TreeView3.Size = new System.Drawing.Size(234, 170);
        this.TreeView3.TabIndex = 12;
        // 
        // Button8
        // 
        this.Button8.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button8.Location = new System.Drawing.Point(8, 214);
        this.Button8.Name = "Button8";
        this.Button8.Size = new System.Drawing.Size(75, 23);
        this.Button8.TabIndex = 13;
        this.Button8.Text = "Afegir";
        this.Button8.Click += new System.EventHandler(this.Button8_Click);
        // 
        // Button10
        // 
        this.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button10.Location = new System.Drawing.Point(88, 214);
        this.Button10.Name = "Button10";
        this.Button10.Size = new System.Drawing.Size(75, 23);
        this.Button10.TabIndex = 14;
        this.Button10.Text = "Nou";
        this.Button10.Click += new System.EventHandler(this.Button10_Click);
        // 
        // Button11
        // 
        this.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button11.Location = new System.Drawing.Point(167, 214);
        this.Button11.Name = "Button11";
        this.Button11.Size = new System.Drawing.Size(75, 23);
        this.Button11.TabIndex = 15;
        this.Button11.Text = "Editar";
        this.Button11.Click += new System.EventHandler(this.Button11_Click);
        // 
        // Label7
        // 
        this.Label7.AutoSize = true;
        this.Label7.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label7.Location = new System.Drawing.Point(8, 246);
        this.Label7.Name = "Label7";
        this.Label7.Text = "Acers passius del projecte:";
        // 
        // ListBox3
        // 
        this.ListBox3.Location = new System.Drawing.Point(8, 264);
        this.ListBox3.Name = "ListBox3";
        this.ListBox3.Size = new System.Drawing.Size(234, 108);
        this.ListBox3.TabIndex = 16;
        // 
        // Button9
        // 
        this.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button9.Location = new System.Drawing.Point(8, 378);
        this.Button9.Name = "Button9";
        this.Button9.Size = new System.Drawing.Size(75, 23);
        this.Button9.TabIndex = 17;
        this.Button9.Text = "Esborrar";
        this.Button9.Click += new System.EventHandler(this.Button9_Click);
        // 
        // Button2
        // 
        this.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button2.Location = new System.Drawing.Point(622, 432);
        this.Button2.Name = "Button2";
        this.Button2.Size = new System.Drawing.Size(75, 23);
        this.Button2.TabIndex = 18;
        this.Button2.Text = "Acceptar";
        this.Button2.Click += new System.EventHandler(this.Button2_Click);
        // 
        // Button1
        // 
        this.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button1.Location = new System.Drawing.Point(703, 432);
        this.Button1.Name = "Button1";
        this.Button1.Size = new System.Drawing.Size(75, 23);
        this.Button1.TabIndex = 19;
        this.Button1.Text = "Sortir";
        this.Button1.Click += new System.EventHandler(this.Button1_Click);
        // 
        // FrmMaterial
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(790, 467);
        this.Controls.Add(this.GroupBox1);
        this.Controls.Add(this.GroupBox2);
        this.Controls.Add(this.GroupBox3);
        this.Controls.Add(this.Button2);
        this.Controls.Add(this.Button1);
        this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
        this.Name = "FrmMaterial";
        this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
        this.Text = "WinPOST - MATERIALS";
        GroupBox1.ResumeLayout(false);
        GroupBox1.PerformLayout();
        GroupBox2.ResumeLayout(false);
        GroupBox2.PerformLayout();
        GroupBox3.ResumeLayout(false);
        GroupBox3.PerformLayout();
        this.ResumeLayout(false);
    }

    /// <summary>
    /// Per group box (concrete, active steel, passive steel), the tree is TreeView1/2/3 and the
    /// list ListBox1/2/3. The Afegir buttons are Button3/5/8, Esborrar Button4/6/9, Editar
    /// Button7/11 and Nou Button10. Button2 is Acceptar and Button1 Sortir.
    /// </summary>
    internal virtual System.Windows.Forms.GroupBox GroupBox1 { get; set; }
    internal virtual System.Windows.Forms.Label Label2 { get; set; }
    internal virtual System.Windows.Forms.TreeView TreeView1 { get; set; }
    internal virtual System.Windows.Forms.Button Button3 { get; set; }
    internal virtual System.Windows.Forms.Label Label3 { get; set; }
    internal virtual System.Windows.Forms.ListBox ListBox1 { get; set; }
    internal virtual System.Windows.Forms.Button Button4 { get; set; }
    internal virtual System.Windows.Forms.GroupBox GroupBox2 { get; set; }
    internal virtual System.Windows.Forms.Label Label4 { get; set; }
    internal virtual System.Windows.Forms.TreeView TreeView2 { get; set; }
    internal virtual System.Windows.Forms.Button Button5 { get; set; }
    internal virtual System.Windows.Forms.Button Button7 { get; set; }
    internal virtual System.Windows.Forms.Label Label5 { get; set; }
    internal virtual System.Windows.Forms.ListBox ListBox2 { get; set; }
    internal virtual System.Windows.Forms.Button Button6 { get; set; }
    internal virtual System.Windows.Forms.GroupBox GroupBox3 { get; set; }
    internal virtual System.Windows.Forms.Label Label6 { get; set; }
    internal virtual System.Windows.Forms.TreeView TreeView3 { get; set; }
    internal virtual System.Windows.Forms.Button Button8 { get; set; }
    internal virtual System.Windows.Forms.Button Button10 { get; set; }
    internal virtual System.Windows.Forms.Button Button11 { get; set; }
    internal virtual System.Windows.Forms.Label Label7 { get; set; }
    internal virtual System.Windows.Forms.ListBox ListBox3 { get; set; }
    internal virtual System.Windows.Forms.Button Button9 { get; set; }
    internal virtual System.Windows.Forms.Button Button2 { get; set; }
    internal virtual System.Windows.Forms.Button Button1 { get; set; }

    // Materials del projecte. The caller copies its own into these before showing the form and
    // copies them back after Acceptar, so they must be this form's own instances.
    public global::ClasseFormigó.CColFormigó ClasseFormigo = new global::ClasseFormigó.CColFormigó();
    public global::ClasseAcer.CColAcer ClasseAcerActiu = new global::ClasseAcer.CColAcer();
    public global::ClasseAcerPassiu.CColAcerPassiu ClasseAcerPassiu = new global::ClasseAcerPassiu.CColAcerPassiu();
    /// <summary>
    /// The caller reads this when the form closes; only Button2_Click sets it true.
    /// </summary>
    public bool m_TotEstaAcceptat;

    // Bases de dades dels materials, as POSTit's settings name them: |DataDirectory| is the folder of
    // the program.
    private const string m_ConnexioFormigo = "Data Source=|DataDirectory|/BaseDadesFormigó.mdb";
    private const string m_ConnexioAcerActiu = "Data Source=|DataDirectory|/BaseDadesAcerActiu.mdb";
    private const string m_ConnexioAcerPassiu = "Data Source=|DataDirectory|/BaseDadesAcerPassiu.mdb";
    /// <summary>
    /// Also the root node text in the editor dialogs' trees, which Button7_Click and Button11_Click
    /// treat as no steel picked.
    /// </summary>
    private const string m_NomTaulaUsuari = "Usuari";
    /// <summary>
    /// Read in this order, which is also the order of the root nodes in the tree. Each name must be
    /// a table in its file, or the SELECT for it fails.
    /// </summary>
    private static readonly string[] m_TaulesFormigo = { "EHE (HA)", "EHE (HP)", "EC2", "ACI", "BS8110", "CEB", "GB50010", m_NomTaulaUsuari };
    /// <summary>
    /// Both steel catalogues share these table names.
    /// </summary>
    private static readonly string[] m_TaulesAcer = { "EHE", "EC2", "ACI", "BS8110", "CEB", "GB50010", m_NomTaulaUsuari };

    /// <summary>
    /// Kept for the form's life because FilaTriada maps tree nodes back to rows here. The files are
    /// not read again, so Nou and Editar update these tables by hand alongside their SQL writes.
    /// </summary>
    private DataSet m_DadesFormigo;
    private DataSet m_DadesAcerActiu;
    private DataSet m_DadesAcerPassiu;

    private void FrmMaterial_Load(object sender, EventArgs e)
    {
        // All three catalogues are read before any tree is filled, and each tree shows its own
        // DataSet.
        m_DadesFormigo = LlegirBaseDeDades(m_ConnexioFormigo, m_TaulesFormigo);
        m_DadesAcerActiu = LlegirBaseDeDades(m_ConnexioAcerActiu, m_TaulesAcer);
        m_DadesAcerPassiu = LlegirBaseDeDades(m_ConnexioAcerPassiu, m_TaulesAcer);
        OmplirTreeView(TreeView1, m_DadesFormigo);
        OmplirTreeView(TreeView2, m_DadesAcerActiu);
        OmplirTreeView(TreeView3, m_DadesAcerPassiu);
    }

    /// <summary>
    /// Rebuilds the three lists from the collections; the caller calls it after filling them.
    /// </summary>
    public void OmplirTotsElsListBox()
    {
        int I;
        // Each list is cleared first, so calling this again rebuilds rather than duplicates. Items
        // go in by collection index, which the Esborrar and Editar handlers rely on.
        ListBox1.Items.Clear();
        ListBox2.Items.Clear();
        ListBox3.Items.Clear();
        for (I = 0; I < ClasseFormigo.ComptarNumeroDeMaterials(); I++)
            ListBox1.Items.Add(ClasseFormigo[I].NomFormigo);
        for (I = 0; I < ClasseAcerActiu.ComptarNumeroDeMaterials(); I++)
            ListBox2.Items.Add(ClasseAcerActiu[I].NomAcerActiu);
        for (I = 0; I < ClasseAcerPassiu.ComptarNumeroDeMaterials(); I++)
            ListBox3.Items.Add(ClasseAcerPassiu[I].NomAcerPassiu);
    }

    /// <summary>
    /// One connection fills one DataTable per name into a single DataSet, each named after its
    /// table so that Tables[name] lookups work. The connection closes on leaving the using block,
    /// while the DataSet keeps the rows; m_TaulesAcer gives seven tables.
    /// </summary>
    private static DataSet LlegirBaseDeDades(string Connexio, string[] Taules)
    {
        var Dades = new DataSet();
        using (var Connexio1 = new SqliteConnection(Connexio))
        {
            Connexio1.Open();
            foreach (string Taula in Taules)
                new SqliteDataAdapter("SELECT * FROM `" + Taula + "`", Connexio1).Fill(Dades, Taula);
        }

        return Dades;
    }

    /// <summary>
    /// Opens a new connection for each statement. Every value is bound as DbType.String, so numbers
    /// are stored as the text from the dialogs (for example "6E+08"). Valors must hold one entry
    /// per ? in Sql.
    /// </summary>
    private static void ExecutarSql(string Connexio, string Sql, object[] Valors)
    {
        using (var Connexio1 = new SqliteConnection(Connexio))
        {
            Connexio1.Open();
            var Ordre = new SqliteCommand(Sql, Connexio1);
            // The ? parameters bind in the order they are added.
            foreach (object Valor in Valors)
                Ordre.Parameters.Add(new SqliteParameter(DbType.String) { Value = Valor });
            Ordre.ExecuteNonQuery();
        }
    }

    // One root node per code table, its materials under it in the order of the table's rows.
    private static void OmplirTreeView(TreeView Arbre, DataSet Dades)
    {
        // Clearing first lets the Nou and Editar handlers refill the tree after a change instead
        // of appending a second copy.
        Arbre.Nodes.Clear();
        foreach (DataTable Taula in Dades.Tables)
        {
            // A table with no rows still gets its root node, just with no children.
            TreeNode NodeTaula = Arbre.Nodes.Add(Taula.TableName);
            foreach (DataRow Fila in Taula.Rows)
                NodeTaula.Nodes.Add(Conversions.ToString(Fila[0]));
        }
    }

    // The catalogue row of the selected material, or null when a table (or nothing) is selected.
    private static DataRow FilaTriada(TreeView Arbre, DataSet Dades)
    {
        // Root nodes have no Parent. A child's Index equals its row index because OmplirTreeView
        // adds rows in order. For example, the second child under "EC2" gives
        // Tables["EC2"].Rows[1].
        TreeNode Node = Arbre.SelectedNode;
        if (Node is null || Node.Parent is null)
            return null;
        return Dades.Tables[Node.Parent.Text].Rows[Node.Index];
    }

    // The catalogue holds numbers as text; Val reads them as the program reads its text boxes.
    private static double Valor(object Dada) => Conversion.Val(Conversions.ToString(Dada));

    /// <summary>
    /// Copies the table into a rows-by-columns array and takes the column 0 names for the editor
    /// dialogs; two user rows of 12 columns give object[2,12] and two names. Row order matches
    /// Taula.Rows, so the row index a dialog reports maps straight back to Taula.
    /// </summary>
    private static object[,] MatriuDeDades(DataTable Taula, out string[] Noms)
    {
        var Matriu = new object[Taula.Rows.Count, Taula.Columns.Count];
        Noms = new string[Taula.Rows.Count];
        for (int I = 0; I < Taula.Rows.Count; I++)
        {
            Noms[I] = Conversions.ToString(Taula.Rows[I][0]);
            for (int J = 0; J < Taula.Columns.Count; J++)
                Matriu[I, J] = Taula.Rows[I][J];
        }

        return Matriu;
    }

    /// <summary>
    /// D holds the name, then 11 numbers in column order. The name is added at the end of ListBox1,
    /// at the index the new collection entry is expected to take.
    /// </summary>
    private void AfegirFormigo(object[] D)
    {
        ClasseFormigo.DefinirMaterial(Conversions.ToString(D[0]), Valor(D[1]), Valor(D[2]), Valor(D[3]), Valor(D[4]), Valor(D[5]), Valor(D[6]), Valor(D[7]), Valor(D[8]), Valor(D[9]), Valor(D[10]), Valor(D[11]));
        ListBox1.Items.Add(D[0]);
    }

    /// <summary>
    /// Static and given a collection, so Button7_Click can build into a scratch collection. It
    /// reads D[0] to D[10]: the name and 10 numbers.
    /// </summary>
    private static void DefinirAcerActiu(global::ClasseAcer.CColAcer Col, object[] D)
    {
        Col.DefinirMaterial(Conversions.ToString(D[0]), Valor(D[1]), Valor(D[2]), Valor(D[3]), Valor(D[4]), Valor(D[5]), Valor(D[6]), Valor(D[7]), Valor(D[8]), Valor(D[9]), Valor(D[10]));
    }

    /// <summary>
    /// Reads D[0] to D[11]: the name and 11 numbers. Entries after those are ignored.
    /// </summary>
    private static void DefinirAcerPassiu(global::ClasseAcerPassiu.CColAcerPassiu Col, object[] D)
    {
        Col.DefinirMaterial(Conversions.ToString(D[0]), Valor(D[1]), Valor(D[2]), Valor(D[3]), Valor(D[4]), Valor(D[5]), Valor(D[6]), Valor(D[7]), Valor(D[8]), Valor(D[9]), Valor(D[10]), Valor(D[11]));
    }

    /// <summary>
    /// Collection and list grow together, so their indexes stay equal.
    /// </summary>
    private void AfegirAcerActiu(object[] D)
    {
        DefinirAcerActiu(ClasseAcerActiu, D);
        ListBox2.Items.Add(D[0]);
    }

    private void AfegirAcerPassiu(object[] D)
    {
        DefinirAcerPassiu(ClasseAcerPassiu, D);
        ListBox3.Items.Add(D[0]);
    }

    // Afegir: the selected catalogue material joins the project.
    private void Button3_Click(object sender, EventArgs e)
    {
        DataRow Fila = FilaTriada(TreeView1, m_DadesFormigo);
        // ItemArray gives the row's values in column order, which is the order DefinirMaterial
        // takes them. A root or empty selection gives null, and nothing is added.
        if (Fila is not null)
            AfegirFormigo(Fila.ItemArray);
    }

    private void Button5_Click(object sender, EventArgs e)
    {
        DataRow Fila = FilaTriada(TreeView2, m_DadesAcerActiu);
        if (Fila is not null)
            AfegirAcerActiu(Fila.ItemArray);
    }

    private void Button8_Click(object sender, EventArgs e)
    {
        DataRow Fila = FilaTriada(TreeView3, m_DadesAcerPassiu);
        if (Fila is not null)
            AfegirAcerPassiu(Fila.ItemArray);
    }

    // Esborrar: the list and the collection share their order.
    private void Button4_Click(object sender, EventArgs e)
    {
        // SelectedIndex is -1 when nothing is selected. The same index then removes from the
        // collection and the list.
        int I = ListBox1.SelectedIndex;
        if (I < 0)
            return;
        ClasseFormigo.EsborrarMaterial(I);
        ListBox1.Items.RemoveAt(I);
    }

    private void Button6_Click(object sender, EventArgs e)
    {
        // Same as Button4_Click, for the active steels.
        int I = ListBox2.SelectedIndex;
        if (I < 0)
            return;
        ClasseAcerActiu.EsborrarMaterial(I);
        ListBox2.Items.RemoveAt(I);
    }

    private void Button9_Click(object sender, EventArgs e)
    {
        // Same as Button4_Click, for the passive steels.
        int I = ListBox3.SelectedIndex;
        if (I < 0)
            return;
        ClasseAcerPassiu.EsborrarMaterial(I);
        ListBox3.Items.RemoveAt(I);
    }

    // Nou: a new user passive steel is kept in the Usuari table and joins the project.
    private void Button10_Click(object sender, EventArgs e)
    {
        var FrmAcerPassiu = new FrmAcerPassiu();
        FrmAcerPassiu.ShowDialog();
        // Closing the dialog any way but its accept leaves everything unchanged.
        if (!FrmAcerPassiu.m_FrmAcerPassiuAcceptat)
            return;
        // Name first, then 11 values, in the Usuari column order that the INSERT needs. The texts
        // are stored exactly as typed.
        object[] D = { FrmAcerPassiu.TextBox40.Text, FrmAcerPassiu.TextBox39.Text, FrmAcerPassiu.TextBox38.Text, FrmAcerPassiu.TextBox37.Text, FrmAcerPassiu.TextBox36.Text, FrmAcerPassiu.TextBox35.Text, FrmAcerPassiu.TextBox34.Text, FrmAcerPassiu.TextBox33.Text, FrmAcerPassiu.TextBox32.Text, FrmAcerPassiu.TextBox31.Text, FrmAcerPassiu.TextBox19.Text, FrmAcerPassiu.TextBox41.Text };
        // Passing null as the row means every Usuari row is compared.
        if (NomAcerPassiuRepetit(D[0], null))
            return;
        // If the INSERT throws, none of the in-memory steps below run.
        ExecutarSql(m_ConnexioAcerPassiu, "INSERT INTO `Usuari` VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", D);
        // The new row goes last in the table, matching its position in the refilled tree.
        m_DadesAcerPassiu.Tables[m_NomTaulaUsuari].Rows.Add(D);
        OmplirTreeView(TreeView3, m_DadesAcerPassiu);
        AfegirAcerPassiu(D);
    }

    // A name that another row of Usuari holds is refused, as FrmSeccions refuses a repeated section name.
    private bool NomAcerPassiuRepetit(object Nom, DataRow FilaPropia)
    {
        // Only the Usuari table is checked, not the code tables. Equals compares values, so two
        // identical strings match; the match is exact and case-sensitive.
        foreach (DataRow Fila in m_DadesAcerPassiu.Tables[m_NomTaulaUsuari].Rows)
        {
            // Skipping FilaPropia lets an edited steel keep its own name.
            if (Fila != FilaPropia && Equals(Fila[0], Nom))
            {
                MessageBox.Show("Ja existeix un acer passiu d'usuari amb el nom " + Nom + ".", "Avís", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return true;
            }
        }
        return false;
    }

    // Editar: the user active steels of the catalogue, changed in FrmEditarAcerActiu.
    private void Button7_Click(object sender, EventArgs e)
    {
        // The dialog gets a copy of the table's values, not the DataSet, so the handler itself
        // writes any change back.
        DataTable Taula = m_DadesAcerActiu.Tables[m_NomTaulaUsuari];
        var FrmEditarAcerActiu = new FrmEditarAcerActiu();
        FrmEditarAcerActiu.m_NomTaulaUsuari = m_NomTaulaUsuari;
        FrmEditarAcerActiu.m_MatriuDeDades = MatriuDeDades(Taula, out string[] Noms);
        // The dialog's tree is cleared and refilled with one Usuari root over the names.
        FrmEditarAcerActiu.BuidarTreeView();
        FrmEditarAcerActiu.OmplirTreeView(m_NomTaulaUsuari, Noms);
        FrmEditarAcerActiu.ShowDialog();
        // With no steel picked the boxes hold nothing of a row, so nothing is written.
        if (!FrmEditarAcerActiu.m_FrmEditarAcerActiuTotAcceptat || FrmEditarAcerActiu.m_NomAcerActiuClicat is null || FrmEditarAcerActiu.m_NomAcerActiuClicat == m_NomTaulaUsuari)
            return;
        // The row index comes from the dialog and counts Taula.Rows. The row is read before D is
        // built, so Fila[0], the old name, becomes the WHERE key at D[11].
        DataRow Fila = Taula.Rows[FrmEditarAcerActiu.m_FilaDeAcerActiuQuePertany];
        // Eleven new values, then the old name last for the WHERE clause.
        object[] D = { FrmEditarAcerActiu.TextBox30.Text, FrmEditarAcerActiu.TextBox29.Text, FrmEditarAcerActiu.TextBox28.Text, FrmEditarAcerActiu.TextBox27.Text, FrmEditarAcerActiu.TextBox26.Text, FrmEditarAcerActiu.TextBox25.Text, FrmEditarAcerActiu.TextBox24.Text, FrmEditarAcerActiu.TextBox23.Text, FrmEditarAcerActiu.TextBox22.Text, FrmEditarAcerActiu.TextBox21.Text, FrmEditarAcerActiu.TextBox20.Text, Fila[0] };
        ExecutarSql(m_ConnexioAcerActiu, "UPDATE `Usuari` SET `TipusAcerActiu` = ?, `MòdulElasticitat` = ?, `CoeficientPoisson` = ?, `MòdulTorció` = ?, `CoeficientTèrmic` = ?, `Densitat` = ?, `PesEspecific` = ?, `TensioCaracterística` = ?, `DeformacióCaracterística` = ?, `Relaxació80` = ?, `CoeficientSeguretat` = ? WHERE `TipusAcerActiu` = ?", D);
        // The project's steels of that name take the new values too.
        for (int I = 0; I < ClasseAcerActiu.ComptarNumeroDeMaterials(); I++)
            if (ClasseAcerActiu[I].NomAcerActiu == Conversions.ToString(D[11]))
            {
                // DefinirAcerActiu reads only D[0] to D[10], so the old name is ignored. Nou[0]
                // replaces each matching project entry in place, keeping its index and list
                // position.
                var Nou = new global::ClasseAcer.CColAcer();
                DefinirAcerActiu(Nou, D);
                ClasseAcerActiu[I] = Nou[0];
                ListBox2.Items[I] = D[0];
            }
        // Dropping the old name leaves exactly the 11 columns, so D goes from 12 entries to 11
        // before it becomes the row's values.
        Array.Resize(ref D, 11);
        Fila.ItemArray = D;
        // Refilled because the name shown in the tree may have changed.
        OmplirTreeView(TreeView2, m_DadesAcerActiu);
    }

    // Editar: the user passive steels of the catalogue, changed in FrmEditarAcerPassiu.
    private void Button11_Click(object sender, EventArgs e)
    {
        DataTable Taula = m_DadesAcerPassiu.Tables[m_NomTaulaUsuari];
        var FrmEditarAcerPassiu = new FrmEditarAcerPassiu();
        FrmEditarAcerPassiu.m_NomTaulaUsuari = m_NomTaulaUsuari;
        FrmEditarAcerPassiu.m_MatriuDeDades = MatriuDeDades(Taula, out string[] Noms);
        FrmEditarAcerPassiu.BuidarTreeView();
        FrmEditarAcerPassiu.OmplirTreeView(m_NomTaulaUsuari, Noms);
        FrmEditarAcerPassiu.ShowDialog();
        // Same checks as Button7_Click, for the passive steel dialog.
        if (!FrmEditarAcerPassiu.m_FrmEditarAcerPassiuTotAcceptat || FrmEditarAcerPassiu.m_NomAcerPassiuClicat is null || FrmEditarAcerPassiu.m_NomAcerPassiuClicat == m_NomTaulaUsuari)
            return;
        DataRow Fila = Taula.Rows[FrmEditarAcerPassiu.m_FilaDeAcerPassiuQuePertany];
        // Twelve new values, then the old name at D[12] for the WHERE clause.
        object[] D = { FrmEditarAcerPassiu.TextBox40.Text, FrmEditarAcerPassiu.TextBox39.Text, FrmEditarAcerPassiu.TextBox38.Text, FrmEditarAcerPassiu.TextBox37.Text, FrmEditarAcerPassiu.TextBox36.Text, FrmEditarAcerPassiu.TextBox35.Text, FrmEditarAcerPassiu.TextBox34.Text, FrmEditarAcerPassiu.TextBox33.Text, FrmEditarAcerPassiu.TextBox32.Text, FrmEditarAcerPassiu.TextBox31.Text, FrmEditarAcerPassiu.TextBox19.Text, FrmEditarAcerPassiu.TextBox41.Text, Fila[0] };
        // Passing Fila lets the steel keep its name but refuses another user steel's name; a
        // refusal writes nothing.
        if (NomAcerPassiuRepetit(D[0], Fila))
            return;
        ExecutarSql(m_ConnexioAcerPassiu, "UPDATE `Usuari` SET `TipusAcerPassiu` = ?, `MòdulElasticitat` = ?, `CoeficientPoisson` = ?, `MòdulTorció` = ?, `CoeficientTèrmic` = ?, `Densitat` = ?, `PesEspecific` = ?, `TensioCaracterística` = ?, `TensioCàlcul` = ?, `TensioTensat` = ?, `DeformacióCaracterística` = ?, `CoeficientSeguretat` = ? WHERE `TipusAcerPassiu` = ?", D);
        for (int I = 0; I < ClasseAcerPassiu.ComptarNumeroDeMaterials(); I++)
            if (ClasseAcerPassiu[I].NomAcerPassiu == Conversions.ToString(D[12]))
            {
                var Nou = new global::ClasseAcerPassiu.CColAcerPassiu();
                DefinirAcerPassiu(Nou, D);
                ClasseAcerPassiu[I] = Nou[0];
                ListBox3.Items[I] = D[0];
            }
        // Trims 13 entries to the 12 columns of the row.
        Array.Resize(ref D, 12);
        Fila.ItemArray = D;
        OmplirTreeView(TreeView3, m_DadesAcerPassiu);
    }

    private void Button2_Click(object sender, EventArgs e)
    {
        // Acceptar: the caller's FormClosing copies the three collections back.
        m_TotEstaAcceptat = true;
        Close();
    }

    private void Button1_Click(object sender, EventArgs e)
    {
        // Sortir: the caller keeps its materials as they were.
        m_TotEstaAcceptat = false;
        Close();
    }
}
