/*
 * Shows a list of Acer Passiu entries in a tree and displays the twelve values of the entry whose
 * node is clicked. The caller fills m_NomTaulaUsuari and m_MatriuDeDades, empties the tree with
 * BuidarTreeView and fills it with OmplirTreeView. Selecting a child node finds the matrix row
 * whose column 0 equals the node text and copies columns 0 to 11 into the text boxes. Selecting
 * the root only records its text. Acceptar and Sortir both close the form, leaving
 * m_FrmEditarAcerPassiuTotAcceptat true or false and m_FilaDeAcerPassiuQuePertany at the last
 * matched row.
 */
#pragma warning disable IDE1006
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace FrmMaterials
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public class FrmEditarAcerPassiu : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Owns the components created with it, here ImageList1, so Dispose can release them
		/// together.
		/// </summary>
		private System.ComponentModel.IContainer components;
		private global::System.Windows.Forms.Label _Label1;

		private global::System.Windows.Forms.TreeView _TreeView2;

		private global::System.Windows.Forms.ImageList _ImageList1;

		private global::System.Windows.Forms.Button _Button2;

		private global::System.Windows.Forms.Button _Button1;

		private global::System.Windows.Forms.GroupBox _GroupBox8;

		private global::System.Windows.Forms.Label _Label74;

		private global::System.Windows.Forms.Label _Label86;

		private global::System.Windows.Forms.Label _Label72;

		private global::System.Windows.Forms.Label _Label73;

		private global::System.Windows.Forms.Label _Label50;

		private global::System.Windows.Forms.Label _Label61;

		private global::System.Windows.Forms.Label _Label83;

		private global::System.Windows.Forms.Label _Label84;

		private global::System.Windows.Forms.TextBox _TextBox41;

		private global::System.Windows.Forms.Label _Label62;

		private global::System.Windows.Forms.Label _Label63;

		private global::System.Windows.Forms.Label _Label64;

		private global::System.Windows.Forms.Label _Label65;

		private global::System.Windows.Forms.Label _Label66;

		private global::System.Windows.Forms.Label _Label67;

		private global::System.Windows.Forms.Label _Label68;

		private global::System.Windows.Forms.Label _Label69;

		private global::System.Windows.Forms.Label _Label70;

		private global::System.Windows.Forms.Label _Label71;

		private global::System.Windows.Forms.TextBox _TextBox19;

		private global::System.Windows.Forms.TextBox _TextBox31;

		private global::System.Windows.Forms.TextBox _TextBox32;

		private global::System.Windows.Forms.TextBox _TextBox33;

		private global::System.Windows.Forms.Label _Label76;

		private global::System.Windows.Forms.TextBox _TextBox34;

		private global::System.Windows.Forms.TextBox _TextBox35;

		private global::System.Windows.Forms.Label _Label77;

		private global::System.Windows.Forms.TextBox _TextBox36;

		private global::System.Windows.Forms.Label _Label78;

		private global::System.Windows.Forms.TextBox _TextBox37;

		private global::System.Windows.Forms.Label _Label79;

		private global::System.Windows.Forms.TextBox _TextBox38;

		private global::System.Windows.Forms.Label _Label80;

		private global::System.Windows.Forms.TextBox _TextBox39;

		private global::System.Windows.Forms.Label _Label81;

		private global::System.Windows.Forms.TextBox _TextBox40;

		/// <summary>
		/// Root text as the selection handler sees it. AfterSelect compares the selected text with
		/// this field, not with the argument given to OmplirTreeView, using a case-sensitive binary
		/// compare. Both must hold the same string for a root click to be ignored.
		/// </summary>
		public string m_NomTaulaUsuari;

		/// <summary>
		/// Set to false in the constructor and again whenever AfterSelect finds a matching row; no
		/// code in this class sets it to true.
		/// </summary>
		public bool m_NodeMouseClick;

		/// <summary>
		/// Text of the most recently selected node, root included. It is written before the root
		/// check, so after a root click it holds the root text rather than an entry name.
		/// </summary>
		public string m_NomAcerPassiuClicat;

		/// <summary>
		/// Row index in m_MatriuDeDades of the last matched entry. It keeps its previous value, 0
		/// by default, when a selection hits the root or finds no match.
		/// </summary>
		public int m_FilaDeAcerPassiuQuePertany;

		/// <summary>
		/// Set to true only by Acceptar and to false only by Sortir. Closing the window any other
		/// way leaves its earlier value, which is false from the constructor on first use.
		/// </summary>
		public bool m_FrmEditarAcerPassiuTotAcceptat;

		/// <summary>
		/// Rows are entries and columns are fields: column 0 is the name matched against node text,
		/// and columns 0 through 11 feed the twelve text boxes. AfterSelect reads up to column 11,
		/// so the constructor's 2×2 placeholder must be replaced with a matrix of at least 12
		/// columns before a child node is selected.
		/// </summary>
		public object[,] m_MatriuDeDades;

		public FrmEditarAcerPassiu()
		{
			m_NodeMouseClick = false;
			m_FrmEditarAcerPassiuTotAcceptat = false;
			m_MatriuDeDades = new object[2, 2];
			// Assigning each control through its property here is what attaches the AfterSelect
			// and Click handlers.
			InitializeComponent();
		}

		/// <summary>
		/// Disposes the components container only on explicit disposal, not from a finalizer, and
		/// then lets the base Form dispose the controls it holds.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
				components.Dispose();
			base.Dispose(disposing);
		}

		/// <summary>
		/// Builds every control and loads the tree's icon strip from the form's resources. It lays
		/// out two columns of six text boxes inside GroupBox8, between SuspendLayout and
		/// ResumeLayout so layout runs once at the end. The left column, top to bottom, is
		/// TextBox40 to TextBox35 beside Nom Acer Passiu, Ex, n, Gxy, a and r. The right column is
		/// TextBox34, 33, 32, 31, 19 and 41 beside g, fyk, fyd, ftk, e uk and g c, matching matrix
		/// columns 0 to 11 in that order. Labels set in the Symbol font show their letters as Greek
		/// glyphs.
		/// </summary>
		[global::System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			var resources = new global::System.ComponentModel.ComponentResourceManager(typeof(global::FrmMaterials.FrmEditarAcerPassiu));
			Label1 = new global::System.Windows.Forms.Label();
			TreeView2 = new global::System.Windows.Forms.TreeView();
			ImageList1 = new global::System.Windows.Forms.ImageList(components);
			Button2 = new global::System.Windows.Forms.Button();
			Button1 = new global::System.Windows.Forms.Button();
			GroupBox8 = new global::System.Windows.Forms.GroupBox();
			Label74 = new global::System.Windows.Forms.Label();
			Label86 = new global::System.Windows.Forms.Label();
			Label72 = new global::System.Windows.Forms.Label();
			Label73 = new global::System.Windows.Forms.Label();
			Label50 = new global::System.Windows.Forms.Label();
			Label61 = new global::System.Windows.Forms.Label();
			Label83 = new global::System.Windows.Forms.Label();
			Label84 = new global::System.Windows.Forms.Label();
			TextBox41 = new global::System.Windows.Forms.TextBox();
			Label62 = new global::System.Windows.Forms.Label();
			Label63 = new global::System.Windows.Forms.Label();
			Label64 = new global::System.Windows.Forms.Label();
			Label65 = new global::System.Windows.Forms.Label();
			Label66 = new global::System.Windows.Forms.Label();
			Label67 = new global::System.Windows.Forms.Label();
			Label68 = new global::System.Windows.Forms.Label();
			Label69 = new global::System.Windows.Forms.Label();
			Label70 = new global::System.Windows.Forms.Label();
			Label71 = new global::System.Windows.Forms.Label();
			TextBox19 = new global::System.Windows.Forms.TextBox();
			TextBox31 = new global::System.Windows.Forms.TextBox();
			TextBox32 = new global::System.Windows.Forms.TextBox();
			TextBox33 = new global::System.Windows.Forms.TextBox();
			Label76 = new global::System.Windows.Forms.Label();
			TextBox34 = new global::System.Windows.Forms.TextBox();
			TextBox35 = new global::System.Windows.Forms.TextBox();
			Label77 = new global::System.Windows.Forms.Label();
			TextBox36 = new global::System.Windows.Forms.TextBox();
			Label78 = new global::System.Windows.Forms.Label();
			TextBox37 = new global::System.Windows.Forms.TextBox();
			Label79 = new global::System.Windows.Forms.Label();
			TextBox38 = new global::System.Windows.Forms.TextBox();
			Label80 = new global::System.Windows.Forms.Label();
			TextBox39 = new global::System.Windows.Forms.TextBox();
			Label81 = new global::System.Windows.Forms.Label();
			TextBox40 = new global::System.Windows.Forms.TextBox();
			GroupBox8.SuspendLayout();
			SuspendLayout();
			// 
			// Label1
			// 
			Label1.AutoSize = true;
			this.Label1.Location = new global::System.Drawing.Point(12, 11);
			this.Label1.Name = "Label1";
			this.Label1.Size = new global::System.Drawing.Size(129, 13);
			this.Label1.TabIndex = 21;
			this.Label1.Text = "Tria l\'Acer Passiu a editar:";
			// 
			// TreeView2
			// 
			this.TreeView2.ImageIndex = 0;
			this.TreeView2.ImageList = ImageList1;
			this.TreeView2.Location = new global::System.Drawing.Point(13, 40);
			this.TreeView2.Name = "TreeView2";
			this.TreeView2.SelectedImageIndex = 0;
			this.TreeView2.Size = new global::System.Drawing.Size(134, 194);
			this.TreeView2.TabIndex = 20;
			// 
			// ImageList1
			// 
			ImageList1.ImageStream = (global::System.Windows.Forms.ImageListStreamer)(resources.GetObject("ImageList1.ImageStream"));
			ImageList1.TransparentColor = global::System.Drawing.Color.Transparent;
			ImageList1.Images.SetKeyName(0, "IconaFormigo.ico");
			// 
			// Button2
			// 
			this.Button2.FlatStyle = global::System.Windows.Forms.FlatStyle.System;
			this.Button2.Location = new global::System.Drawing.Point(653, 182);
			this.Button2.Name = "Button2";
			this.Button2.Size = new global::System.Drawing.Size(75, 23);
			this.Button2.TabIndex = 79;
			this.Button2.Text = "Acceptar";
			// 
			// Button1
			// 
			this.Button1.FlatStyle = global::System.Windows.Forms.FlatStyle.System;
			this.Button1.Location = new global::System.Drawing.Point(653, 211);
			this.Button1.Name = "Button1";
			this.Button1.Size = new global::System.Drawing.Size(75, 23);
			this.Button1.TabIndex = 78;
			this.Button1.Text = "Sortir";
			// 
			// GroupBox8
			// 
			GroupBox8.BackColor = global::System.Drawing.SystemColors.Control;
			GroupBox8.Controls.Add(Label74);
			GroupBox8.Controls.Add(Label86);
			GroupBox8.Controls.Add(Label72);
			GroupBox8.Controls.Add(Label73);
			GroupBox8.Controls.Add(Label50);
			GroupBox8.Controls.Add(Label61);
			GroupBox8.Controls.Add(Label83);
			GroupBox8.Controls.Add(Label84);
			GroupBox8.Controls.Add(TextBox41);
			GroupBox8.Controls.Add(Label62);
			GroupBox8.Controls.Add(Label63);
			GroupBox8.Controls.Add(Label64);
			GroupBox8.Controls.Add(Label65);
			GroupBox8.Controls.Add(Label66);
			GroupBox8.Controls.Add(Label67);
			GroupBox8.Controls.Add(Label68);
			GroupBox8.Controls.Add(Label69);
			GroupBox8.Controls.Add(Label70);
			GroupBox8.Controls.Add(Label71);
			GroupBox8.Controls.Add(TextBox19);
			GroupBox8.Controls.Add(TextBox31);
			GroupBox8.Controls.Add(TextBox32);
			GroupBox8.Controls.Add(TextBox33);
			GroupBox8.Controls.Add(Label76);
			GroupBox8.Controls.Add(TextBox34);
			GroupBox8.Controls.Add(TextBox35);
			GroupBox8.Controls.Add(Label77);
			GroupBox8.Controls.Add(TextBox36);
			GroupBox8.Controls.Add(Label78);
			GroupBox8.Controls.Add(TextBox37);
			GroupBox8.Controls.Add(Label79);
			GroupBox8.Controls.Add(TextBox38);
			GroupBox8.Controls.Add(Label80);
			GroupBox8.Controls.Add(TextBox39);
			GroupBox8.Controls.Add(Label81);
			GroupBox8.Controls.Add(TextBox40);
			GroupBox8.ForeColor = global::System.Drawing.SystemColors.Desktop;
			GroupBox8.Location = new global::System.Drawing.Point(153, 12);
			GroupBox8.Name = "GroupBox8";
			GroupBox8.Size = new global::System.Drawing.Size(494, 222);
			GroupBox8.TabIndex = 77;
			GroupBox8.TabStop = false;
			GroupBox8.Text = " Propietats Mecàniques de l\' Acer Passiu a Editar";
			// 
			// Label74
			// 
			Label74.AutoSize = true;
			this.Label74.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label74.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label74.Location = new global::System.Drawing.Point(443, 91);
			this.Label74.Name = "Label74";
			this.Label74.Size = new global::System.Drawing.Size(22, 15);
			this.Label74.TabIndex = 29;
			this.Label74.Text = "Pa";
			// 
			// Label86
			// 
			Label86.AutoSize = true;
			this.Label86.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label86.Location = new global::System.Drawing.Point(11, 43);
			this.Label86.Name = "Label86";
			this.Label86.Size = new global::System.Drawing.Size(88, 13);
			this.Label86.TabIndex = 37;
			this.Label86.Text = "Nom Acer Passiu";
			// 
			// Label72
			// 
			Label72.AutoSize = true;
			this.Label72.Font = new global::System.Drawing.Font("Symbol", 12.75f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(2)));
			this.Label72.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label72.Location = new global::System.Drawing.Point(278, 138);
			this.Label72.Name = "Label72";
			this.Label72.Size = new global::System.Drawing.Size(18, 21);
			this.Label72.TabIndex = 42;
			this.Label72.Text = "e";
			// 
			// Label73
			// 
			Label73.AutoSize = true;
			this.Label73.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 10.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label73.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label73.Location = new global::System.Drawing.Point(292, 145);
			this.Label73.Name = "Label73";
			this.Label73.Size = new global::System.Drawing.Size(23, 17);
			this.Label73.TabIndex = 41;
			this.Label73.Text = "uk";
			// 
			// Label50
			// 
			Label50.AutoSize = true;
			this.Label50.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 10.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label50.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label50.Location = new global::System.Drawing.Point(287, 119);
			this.Label50.Name = "Label50";
			this.Label50.Size = new global::System.Drawing.Size(23, 17);
			this.Label50.TabIndex = 40;
			this.Label50.Text = "ftk";
			// 
			// Label61
			// 
			Label61.AutoSize = true;
			this.Label61.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 10.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label61.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label61.Location = new global::System.Drawing.Point(287, 91);
			this.Label61.Name = "Label61";
			this.Label61.Size = new global::System.Drawing.Size(27, 17);
			this.Label61.TabIndex = 39;
			this.Label61.Text = "fyd";
			// 
			// Label83
			// 
			Label83.AutoSize = true;
			this.Label83.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label83.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label83.Location = new global::System.Drawing.Point(299, 171);
			this.Label83.Name = "Label83";
			this.Label83.Size = new global::System.Drawing.Size(13, 15);
			this.Label83.TabIndex = 38;
			this.Label83.Text = "c";
			// 
			// Label84
			// 
			Label84.AutoSize = true;
			this.Label84.Font = new global::System.Drawing.Font("Symbol", 14.25f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(2)));
			this.Label84.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label84.Location = new global::System.Drawing.Point(286, 166);
			this.Label84.Name = "Label84";
			this.Label84.Size = new global::System.Drawing.Size(18, 23);
			this.Label84.TabIndex = 37;
			this.Label84.Text = "g";
			// 
			// TextBox41
			// 
			TextBox41.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox41.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox41.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox41.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox41.Location = new global::System.Drawing.Point(337, 169);
			this.TextBox41.Name = "TextBox41";
			this.TextBox41.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox41.TabIndex = 36;
			this.TextBox41.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// Label62
			// 
			Label62.AutoSize = true;
			this.Label62.Font = new global::System.Drawing.Font("Symbol", 12.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(2)));
			this.Label62.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label62.Location = new global::System.Drawing.Point(287, 37);
			this.Label62.Name = "Label62";
			this.Label62.Size = new global::System.Drawing.Size(17, 19);
			this.Label62.TabIndex = 33;
			this.Label62.Text = "g";
			// 
			// Label63
			// 
			Label63.AutoSize = true;
			this.Label63.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 7.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label63.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label63.Location = new global::System.Drawing.Point(226, 142);
			this.Label63.Name = "Label63";
			this.Label63.Size = new global::System.Drawing.Size(16, 13);
			this.Label63.TabIndex = 32;
			this.Label63.Text = "-1";
			// 
			// Label64
			// 
			Label64.AutoSize = true;
			this.Label64.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 7.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label64.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label64.Location = new global::System.Drawing.Point(206, 142);
			this.Label64.Name = "Label64";
			this.Label64.Size = new global::System.Drawing.Size(13, 13);
			this.Label64.TabIndex = 31;
			this.Label64.Text = "o";
			// 
			// Label65
			// 
			Label65.AutoSize = true;
			this.Label65.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label65.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label65.Location = new global::System.Drawing.Point(443, 117);
			this.Label65.Name = "Label65";
			this.Label65.Size = new global::System.Drawing.Size(22, 15);
			this.Label65.TabIndex = 30;
			this.Label65.Text = "Pa";
			// 
			// Label66
			// 
			Label66.AutoSize = true;
			this.Label66.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label66.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label66.Location = new global::System.Drawing.Point(443, 65);
			this.Label66.Name = "Label66";
			this.Label66.Size = new global::System.Drawing.Size(22, 15);
			this.Label66.TabIndex = 28;
			this.Label66.Text = "Pa";
			// 
			// Label67
			// 
			Label67.AutoSize = true;
			this.Label67.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label67.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label67.Location = new global::System.Drawing.Point(443, 39);
			this.Label67.Name = "Label67";
			this.Label67.Size = new global::System.Drawing.Size(37, 15);
			this.Label67.TabIndex = 27;
			this.Label67.Text = "N/m3";
			// 
			// Label68
			// 
			Label68.AutoSize = true;
			this.Label68.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label68.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label68.Location = new global::System.Drawing.Point(207, 169);
			this.Label68.Name = "Label68";
			this.Label68.Size = new global::System.Drawing.Size(43, 15);
			this.Label68.TabIndex = 26;
			this.Label68.Text = "Kg/m3";
			// 
			// Label69
			// 
			Label69.AutoSize = true;
			this.Label69.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 10.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label69.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label69.Location = new global::System.Drawing.Point(215, 147);
			this.Label69.Name = "Label69";
			this.Label69.Size = new global::System.Drawing.Size(17, 17);
			this.Label69.TabIndex = 25;
			this.Label69.Text = "C";
			// 
			// Label70
			// 
			Label70.AutoSize = true;
			this.Label70.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label70.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label70.Location = new global::System.Drawing.Point(207, 119);
			this.Label70.Name = "Label70";
			this.Label70.Size = new global::System.Drawing.Size(22, 15);
			this.Label70.TabIndex = 24;
			this.Label70.Text = "Pa";
			// 
			// Label71
			// 
			Label71.AutoSize = true;
			this.Label71.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label71.ForeColor = global::System.Drawing.Color.LimeGreen;
			this.Label71.Location = new global::System.Drawing.Point(207, 71);
			this.Label71.Name = "Label71";
			this.Label71.Size = new global::System.Drawing.Size(22, 15);
			this.Label71.TabIndex = 23;
			this.Label71.Text = "Pa";
			// 
			// TextBox19
			// 
			TextBox19.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox19.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox19.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox19.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox19.Location = new global::System.Drawing.Point(337, 142);
			this.TextBox19.Name = "TextBox19";
			this.TextBox19.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox19.TabIndex = 19;
			this.TextBox19.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// TextBox31
			// 
			TextBox31.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox31.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox31.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox31.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox31.Location = new global::System.Drawing.Point(337, 116);
			this.TextBox31.Name = "TextBox31";
			this.TextBox31.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox31.TabIndex = 17;
			this.TextBox31.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// TextBox32
			// 
			TextBox32.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox32.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox32.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox32.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox32.Location = new global::System.Drawing.Point(337, 90);
			this.TextBox32.Name = "TextBox32";
			this.TextBox32.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox32.TabIndex = 17;
			this.TextBox32.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// TextBox33
			// 
			TextBox33.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox33.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox33.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox33.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox33.Location = new global::System.Drawing.Point(337, 64);
			this.TextBox33.Name = "TextBox33";
			this.TextBox33.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox33.TabIndex = 15;
			this.TextBox33.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// Label76
			// 
			Label76.AutoSize = true;
			this.Label76.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 10.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label76.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label76.Location = new global::System.Drawing.Point(287, 67);
			this.Label76.Name = "Label76";
			this.Label76.Size = new global::System.Drawing.Size(26, 17);
			this.Label76.TabIndex = 14;
			this.Label76.Text = "fyk";
			// 
			// TextBox34
			// 
			TextBox34.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox34.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox34.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox34.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox34.Location = new global::System.Drawing.Point(337, 38);
			this.TextBox34.Name = "TextBox34";
			this.TextBox34.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox34.TabIndex = 13;
			this.TextBox34.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// TextBox35
			// 
			TextBox35.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox35.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox35.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox35.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox35.Location = new global::System.Drawing.Point(101, 168);
			this.TextBox35.Name = "TextBox35";
			this.TextBox35.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox35.TabIndex = 11;
			this.TextBox35.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// Label77
			// 
			Label77.AutoSize = true;
			this.Label77.Font = new global::System.Drawing.Font("Symbol", 12.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(2)));
			this.Label77.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label77.Location = new global::System.Drawing.Point(11, 167);
			this.Label77.Name = "Label77";
			this.Label77.Size = new global::System.Drawing.Size(17, 19);
			this.Label77.TabIndex = 10;
			this.Label77.Text = "r";
			// 
			// TextBox36
			// 
			TextBox36.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox36.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox36.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox36.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox36.Location = new global::System.Drawing.Point(101, 142);
			this.TextBox36.Name = "TextBox36";
			this.TextBox36.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox36.TabIndex = 9;
			this.TextBox36.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// Label78
			// 
			Label78.AutoSize = true;
			this.Label78.Font = new global::System.Drawing.Font("Symbol", 12.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(2)));
			this.Label78.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label78.Location = new global::System.Drawing.Point(11, 145);
			this.Label78.Name = "Label78";
			this.Label78.Size = new global::System.Drawing.Size(19, 19);
			this.Label78.TabIndex = 8;
			this.Label78.Text = "a";
			// 
			// TextBox37
			// 
			TextBox37.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox37.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox37.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox37.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox37.Location = new global::System.Drawing.Point(101, 116);
			this.TextBox37.Name = "TextBox37";
			this.TextBox37.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox37.TabIndex = 7;
			this.TextBox37.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// Label79
			// 
			Label79.AutoSize = true;
			this.Label79.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 10.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label79.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label79.Location = new global::System.Drawing.Point(11, 119);
			this.Label79.Name = "Label79";
			this.Label79.Size = new global::System.Drawing.Size(32, 17);
			this.Label79.TabIndex = 6;
			this.Label79.Text = "Gxy";
			// 
			// TextBox38
			// 
			TextBox38.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox38.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox38.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox38.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox38.Location = new global::System.Drawing.Point(101, 90);
			this.TextBox38.Name = "TextBox38";
			this.TextBox38.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox38.TabIndex = 5;
			this.TextBox38.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// Label80
			// 
			Label80.AutoSize = true;
			this.Label80.Font = new global::System.Drawing.Font("Symbol", 12.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(2)));
			this.Label80.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label80.Location = new global::System.Drawing.Point(10, 89);
			this.Label80.Name = "Label80";
			this.Label80.Size = new global::System.Drawing.Size(16, 19);
			this.Label80.TabIndex = 4;
			this.Label80.Text = "n";
			// 
			// TextBox39
			// 
			TextBox39.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox39.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox39.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox39.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox39.Location = new global::System.Drawing.Point(101, 64);
			this.TextBox39.Name = "TextBox39";
			this.TextBox39.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox39.TabIndex = 3;
			this.TextBox39.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// Label81
			// 
			Label81.AutoSize = true;
			this.Label81.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label81.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.Label81.Location = new global::System.Drawing.Point(11, 67);
			this.Label81.Name = "Label81";
			this.Label81.Size = new global::System.Drawing.Size(23, 16);
			this.Label81.TabIndex = 2;
			this.Label81.Text = "Ex";
			// 
			// TextBox40
			// 
			TextBox40.BackColor = global::System.Drawing.Color.WhiteSmoke;
			TextBox40.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			TextBox40.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			TextBox40.ForeColor = global::System.Drawing.SystemColors.InfoText;
			this.TextBox40.Location = new global::System.Drawing.Point(101, 38);
			this.TextBox40.Name = "TextBox40";
			this.TextBox40.Size = new global::System.Drawing.Size(100, 21);
			this.TextBox40.TabIndex = 0;
			this.TextBox40.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// FrmEditarAcerPassiu
			// 
			this.AutoScaleDimensions = new global::System.Drawing.SizeF(6.0f, 13.0f);
			this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new global::System.Drawing.Size(734, 241);
			this.Controls.Add(Button2);
			this.Controls.Add(Button1);
			this.Controls.Add(GroupBox8);
			this.Controls.Add(Label1);
			this.Controls.Add(TreeView2);
			this.FormBorderStyle = global::System.Windows.Forms.FormBorderStyle.FixedToolWindow;
			this.Name = "FrmEditarAcerPassiu";
			this.StartPosition = global::System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Editar Acer Passiu ";
			GroupBox8.ResumeLayout(false);
			GroupBox8.PerformLayout();
			ResumeLayout(false);
			PerformLayout();
		}

		internal virtual global::System.Windows.Forms.Label Label1
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label1;
			}
			// Plain backing-field accessor. Synchronized makes each set take a lock on the form
			// instance, as on every control property below.
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		/// <summary>
		/// The setter moves the AfterSelect handler from the old tree to the new one, so replacing
		/// the control never leaves the handler on a discarded instance and never attaches it
		/// twice.
		/// </summary>
		internal virtual global::System.Windows.Forms.TreeView TreeView2
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TreeView2;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_TreeView2 != null)
					_TreeView2.AfterSelect -= TreeView2_AfterSelect;
				_TreeView2 = value;
				if (_TreeView2 != null)
					_TreeView2.AfterSelect += TreeView2_AfterSelect;
			}
		}

		internal virtual global::System.Windows.Forms.ImageList ImageList1
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _ImageList1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ImageList1 = value;
			}
		}

		/// <summary>
		/// Acceptar button; its setter rewires Click to Button2_Click in the same way as the tree.
		/// </summary>
		internal virtual global::System.Windows.Forms.Button Button2
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button2;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_Button2 != null)
					_Button2.Click -= Button2_Click;
				_Button2 = value;
				if (_Button2 != null)
					_Button2.Click += Button2_Click;
			}
		}

		/// <summary>
		/// Sortir button, rewired to Button1_Click on each assignment.
		/// </summary>
		internal virtual global::System.Windows.Forms.Button Button1
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				if (_Button1 != null)
					_Button1.Click -= Button1_Click;
				_Button1 = value;
				if (_Button1 != null)
					_Button1.Click += Button1_Click;
			}
		}

		internal virtual global::System.Windows.Forms.GroupBox GroupBox8
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _GroupBox8;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox8 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label74
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label74;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label74 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label86
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label86;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label86 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label72
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label72;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label72 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label73
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label73;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label73 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label50
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label50;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label50 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label61
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label61;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label61 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label83
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label83;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label83 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label84
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label84;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label84 = value;
			}
		}

		/// <summary>
		/// Receives column 11, the last field AfterSelect reads.
		/// </summary>
		internal virtual global::System.Windows.Forms.TextBox TextBox41
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox41;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox41 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label62
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label62;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label62 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label63
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label63;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label63 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label64
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label64;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label64 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label65
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label65;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label65 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label66
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label66;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label66 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label67
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label67;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label67 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label68
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label68;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label68 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label69
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label69;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label69 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label70
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label70;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label70 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label71
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label71;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label71 = value;
			}
		}

		/// <summary>
		/// Receives column 10 of the matched row.
		/// </summary>
		internal virtual global::System.Windows.Forms.TextBox TextBox19
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox19;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox19 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox31
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox31;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox31 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox32
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox32;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox32 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox33
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox33;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox33 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label76
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label76;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label76 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox34
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox34;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox34 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox35
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox35;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox35 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label77
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label77;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label77 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox36
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox36;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox36 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label78
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label78;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label78 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox37
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox37;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox37 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label79
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label79;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label79 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox38
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox38;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox38 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label80
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label80;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label80 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox TextBox39
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox39;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox39 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label81
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label81;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label81 = value;
			}
		}

		/// <summary>
		/// Receives column 0, the entry name itself, when a child node is selected.
		/// </summary>
		internal virtual global::System.Windows.Forms.TextBox TextBox40
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox40;
			}
			[global::System.Diagnostics.DebuggerNonUserCode(), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox40 = value;
			}
		}
		/// <summary>
		/// Adds NomTaulaUsuari as a new top-level node, then adds each string of VectorSubNoms, in
		/// array order, as a child of Nodes[0], the first top-level node. Children land under the
		/// node just added only if the tree was empty beforehand, so call BuidarTreeView first when
		/// refilling. Duplicate names become separate nodes.
		/// </summary>
		public void OmplirTreeView(string NomTaulaUsuari, string[] VectorSubNoms)
		{
			TreeNode _Node;
			TreeNode _ChildNode;

			string _NomAcerPassiu;

			_Node = new TreeNode();
			_Node = TreeView2.Nodes.Add(NomTaulaUsuari);
			int _Index2;

			// UBound gives the last index. An empty array yields -1 and no children are added; for
			// {"A","B"} it yields 1 and adds A, then B.
			var loopTo = Information.UBound(VectorSubNoms, 1);
			for (_Index2 = 0; (_Index2 <= loopTo); ++_Index2)
			{
				_NomAcerPassiu = VectorSubNoms[_Index2];
				_ChildNode = TreeView2.Nodes[0].Nodes.Add(_NomAcerPassiu);
			}
		}
		/// <summary>
		/// Removes the first top-level node Count times, which clears every root together with its
		/// children. With 3 roots, index 0 is removed three times; an empty tree gives a loop bound
		/// of -1 and nothing runs.
		/// </summary>
		public void BuidarTreeView()
		{
			int _Index;
			int _Count;
			// Count is read once before the loop because each removal shrinks the collection, so
			// the count cannot be re-read inside the loop.
			_Count = TreeView2.Nodes.Count;
			var loopTo = checked(_Count - 1);
			for (_Index = 0; (_Index <= loopTo); ++_Index)
				TreeView2.Nodes.RemoveAt(0);
		}
		/// <summary>
		/// Sortir records that the edit was not accepted and then closes, so code that reads the
		/// flag after the form closes sees false.
		/// </summary>
		private void Button1_Click(object sender, EventArgs e)
		{
			m_FrmEditarAcerPassiuTotAcceptat = false;
			Close();
		}

		/// <summary>
		/// Acceptar sets the flag to true and closes; the matched row index stays in
		/// m_FilaDeAcerPassiuQuePertany.
		/// </summary>
		private void Button2_Click(object sender, EventArgs e)
		{
			m_FrmEditarAcerPassiuTotAcceptat = true;
			Close();
		}

		/// <summary>
		/// Finds the matrix row for the selected node and copies its twelve columns into the text
		/// boxes. The loop scans every row without stopping, so with duplicate names the last match
		/// wins. If nothing matches, _IndexParaMatriu keeps its default of 0 and row 0 is
		/// displayed, while m_FilaDeAcerPassiuQuePertany is left unchanged.
		/// </summary>
		private void TreeView2_AfterSelect(object sender, TreeViewEventArgs e)
		{
			int _IndexParaMatriu = default;

			string _Cadena;

			int _CountOfElements;
			_Cadena = TreeView2.SelectedNode.Text;
			m_NomAcerPassiuClicat = _Cadena; // Per si el usuari es pasa clicant als nodes

			// Return - si el node seleccionat es el node Primari, aixo es que no n'hi ha cap mes a dins, per tant sortir de la sub
			if (Operators.CompareString(_Cadena, m_NomTaulaUsuari, false) == 0)
				return;
			// UBound on dimension 1 is the last row index: a matrix of 5 rows gives 4, and the
			// loop visits rows 0 through 4.
			_CountOfElements = Information.UBound(m_MatriuDeDades, 1);
			int _Index2;

			var loopTo = _CountOfElements;
			for (_Index2 = 0; (_Index2 <= loopTo); ++_Index2)
			{
				// Al llarg del vector, quan veu que el nom del nou tipus de acer passiu coincideix amb un dels noms del vector, els escriu a la resta de textboxes
				if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(m_NomAcerPassiuClicat, m_MatriuDeDades[_Index2, 0], false)))
				{
					// The match is a binary, case-sensitive comparison, so a node "Abc" matches a
					// cell "Abc" but not "abc".
					_IndexParaMatriu = _Index2;
					m_FilaDeAcerPassiuQuePertany = _IndexParaMatriu;
					// Cleared on every match, not only the final one.
					m_NodeMouseClick = false;
				}
			}
			// Cells are read one at a time. With the constructor's 2×2 matrix, TextBox40 and
			// TextBox39 are filled and the read of column 2 throws IndexOutOfRangeException before
			// the remaining boxes change.
			TextBox40.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 0]);
			TextBox39.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 1]);
			TextBox38.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 2]);
			TextBox37.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 3]);
			TextBox36.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 4]);
			TextBox35.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 5]);
			TextBox34.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 6]);
			TextBox33.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 7]);
			TextBox32.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 8]);
			TextBox31.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 9]);
			TextBox19.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 10]);
			TextBox41.Text = Conversions.ToString(m_MatriuDeDades[_IndexParaMatriu, 11]);
		}
	}
}
