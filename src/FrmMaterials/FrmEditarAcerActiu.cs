/*
 * Implements a fixed-size dialog for choosing an active steel from a tree and showing its stored
 * properties. Before it is shown, the caller is expected to set m_NomTaulaUsuari and
 * m_MatriuDeDades and to fill the tree through BuidarTreeView and then OmplirTreeView. Selecting a
 * child node finds the matrix row whose column 0 equals the node text and copies columns 0 to 10
 * of that row into the text boxes. Acceptar and Sortir both close the form. The outcome is left in
 * the public fields m_FrmEditarAcerActiuTotAcceptat and m_FilaDeAcerActiuQuePertany.
 */
namespace FrmMaterials;

using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Drawing;
using System.Windows.Forms;

[DesignerGenerated()]
public class FrmEditarAcerActiu : System.Windows.Forms.Form
{
    /// <summary>
    /// Every instance is added here by the constructor; weak references keep the list from holding
    /// closed forms alive.
    /// </summary>
    private static List<WeakReference> __ENCList = new List<WeakReference>();

    private System.ComponentModel.IContainer components;

    // Form overrides dispose to clean up the component list.
    [DebuggerNonUserCode()]
    protected override void Dispose(bool disposing)
    {
        // components is created only in InitializeComponent, so a Dispose that runs before it
        // skips this step.
        if (disposing && components is not null)
        {
            components.Dispose();
        }

        base.Dispose(disposing);
    }

    public FrmEditarAcerActiu()
    {
        __ENCList.Add(new WeakReference(this));
        m_NodeMouseClick = false;
        m_FrmEditarAcerActiuTotAcceptat = false;
        // This 2 by 2 matrix is only a placeholder; TreeView2_AfterSelect reads columns 0 to 10,
        // so the caller must replace it with a matrix of at least 11 columns before any steel node
        // is selected.
        m_MatriuDeDades = new object[2, 2];

        // Aquesta crida és requerida pel Dissenyador de Windows Forms.
        InitializeComponent();
    }
    // NOTE: The following procedure is required by the Windows Form Designer
    // It can be modified using the Windows Form Designer.  
    // Do not modify it using the code editor.
    [DebuggerStepThrough()]
    private void InitializeComponent()
    {
        components = new System.ComponentModel.Container();
        var resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmEditarAcerActiu));
        Label1 = new System.Windows.Forms.Label();
        TreeView2 = new System.Windows.Forms.TreeView();
        ImageList1 = new System.Windows.Forms.ImageList(this.components);
        Button2 = new System.Windows.Forms.Button();
        Button1 = new System.Windows.Forms.Button();
        GroupBox6 = new System.Windows.Forms.GroupBox();
        Label41 = new System.Windows.Forms.Label();
        Label60 = new System.Windows.Forms.Label();
        Label37 = new System.Windows.Forms.Label();
        Label38 = new System.Windows.Forms.Label();
        Label39 = new System.Windows.Forms.Label();
        Label40 = new System.Windows.Forms.Label();
        Label42 = new System.Windows.Forms.Label();
        Label43 = new System.Windows.Forms.Label();
        Label44 = new System.Windows.Forms.Label();
        Label45 = new System.Windows.Forms.Label();
        Label46 = new System.Windows.Forms.Label();
        Label47 = new System.Windows.Forms.Label();
        Label48 = new System.Windows.Forms.Label();
        Label49 = new System.Windows.Forms.Label();
        TextBox20 = new System.Windows.Forms.TextBox();
        TextBox21 = new System.Windows.Forms.TextBox();
        Label51 = new System.Windows.Forms.Label();
        TextBox22 = new System.Windows.Forms.TextBox();
        Label52 = new System.Windows.Forms.Label();
        TextBox23 = new System.Windows.Forms.TextBox();
        Label53 = new System.Windows.Forms.Label();
        TextBox24 = new System.Windows.Forms.TextBox();
        TextBox25 = new System.Windows.Forms.TextBox();
        Label54 = new System.Windows.Forms.Label();
        TextBox26 = new System.Windows.Forms.TextBox();
        Label55 = new System.Windows.Forms.Label();
        TextBox27 = new System.Windows.Forms.TextBox();
        Label56 = new System.Windows.Forms.Label();
        TextBox28 = new System.Windows.Forms.TextBox();
        Label57 = new System.Windows.Forms.Label();
        TextBox29 = new System.Windows.Forms.TextBox();
        Label58 = new System.Windows.Forms.Label();
        Label59 = new System.Windows.Forms.Label();
        TextBox30 = new System.Windows.Forms.TextBox();
        GroupBox6.SuspendLayout();
        this.SuspendLayout();
        // 
        // Label1
        // 
        this.Label1.AutoSize = true;
        this.Label1.Location = new System.Drawing.Point(11, 10);
        this.Label1.Name = "Label1";
        this.Label1.Size = new System.Drawing.Size(122, 13);
        this.Label1.TabIndex = 21;
        this.Label1.Text = "Tria l\'Acer Actiu a editar:";
        // 
        // TreeView2
        // 
        this.TreeView2.ImageIndex = 0;
        this.TreeView2.ImageList = this.ImageList1;
        this.TreeView2.Location = new System.Drawing.Point(12, 37);
        this.TreeView2.Name = "TreeView2";
        this.TreeView2.SelectedImageIndex = 0;
        this.TreeView2.Size = new System.Drawing.Size(134, 194);
        this.TreeView2.TabIndex = 20;
        // 
        // ImageList1
        // 
        this.ImageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ImageList1.ImageStream")));
        this.ImageList1.TransparentColor = System.Drawing.Color.Transparent;
        this.ImageList1.Images.SetKeyName(0, "IconaFormigo.ico");
        // 
        // Button2
        // 
        this.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button2.Location = new System.Drawing.Point(652, 168);
        this.Button2.Name = "Button2";
        this.Button2.Size = new System.Drawing.Size(75, 23);
        this.Button2.TabIndex = 78;
        this.Button2.Text = "Acceptar";
        // 
        // Button1
        // 
        this.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System;
        this.Button1.Location = new System.Drawing.Point(652, 197);
        this.Button1.Name = "Button1";
        this.Button1.Size = new System.Drawing.Size(75, 23);
        this.Button1.TabIndex = 77;
        this.Button1.Text = "Sortir";
        // 
        // GroupBox6
        // 
        this.GroupBox6.BackColor = System.Drawing.SystemColors.Control;
        this.GroupBox6.Controls.Add(this.Label41);
        this.GroupBox6.Controls.Add(this.Label60);
        this.GroupBox6.Controls.Add(this.Label37);
        this.GroupBox6.Controls.Add(this.Label38);
        this.GroupBox6.Controls.Add(this.Label39);
        this.GroupBox6.Controls.Add(this.Label40);
        this.GroupBox6.Controls.Add(this.Label42);
        this.GroupBox6.Controls.Add(this.Label43);
        this.GroupBox6.Controls.Add(this.Label44);
        this.GroupBox6.Controls.Add(this.Label45);
        this.GroupBox6.Controls.Add(this.Label46);
        this.GroupBox6.Controls.Add(this.Label47);
        this.GroupBox6.Controls.Add(this.Label48);
        this.GroupBox6.Controls.Add(this.Label49);
        this.GroupBox6.Controls.Add(this.TextBox20);
        this.GroupBox6.Controls.Add(this.TextBox21);
        this.GroupBox6.Controls.Add(this.Label51);
        this.GroupBox6.Controls.Add(this.TextBox22);
        this.GroupBox6.Controls.Add(this.Label52);
        this.GroupBox6.Controls.Add(this.TextBox23);
        this.GroupBox6.Controls.Add(this.Label53);
        this.GroupBox6.Controls.Add(this.TextBox24);
        this.GroupBox6.Controls.Add(this.TextBox25);
        this.GroupBox6.Controls.Add(this.Label54);
        this.GroupBox6.Controls.Add(this.TextBox26);
        this.GroupBox6.Controls.Add(this.Label55);
        this.GroupBox6.Controls.Add(this.TextBox27);
        this.GroupBox6.Controls.Add(this.Label56);
        this.GroupBox6.Controls.Add(this.TextBox28);
        this.GroupBox6.Controls.Add(this.Label57);
        this.GroupBox6.Controls.Add(this.TextBox29);
        this.GroupBox6.Controls.Add(this.Label58);
        this.GroupBox6.Controls.Add(this.Label59);
        this.GroupBox6.Controls.Add(this.TextBox30);
        this.GroupBox6.ForeColor = System.Drawing.SystemColors.Desktop;
        this.GroupBox6.Location = new System.Drawing.Point(152, 14);
        this.GroupBox6.Name = "GroupBox6";
        this.GroupBox6.Size = new System.Drawing.Size(494, 217);
        this.GroupBox6.TabIndex = 76;
        this.GroupBox6.TabStop = false;
        this.GroupBox6.Text = " Propietats Mecàniques de l\' Acer Actiu a Editar";
        // 
        // Label41
        // 
        this.Label41.AutoSize = true;
        this.Label41.Font = new System.Drawing.Font("Symbol", 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
        this.Label41.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label41.Location = new System.Drawing.Point(272, 110);
        this.Label41.Name = "Label41";
        this.Label41.Size = new System.Drawing.Size(19, 21);
        this.Label41.TabIndex = 35;
        this.Label41.Text = "r";
        // 
        // Label60
        // 
        this.Label60.AutoSize = true;
        this.Label60.Font = new System.Drawing.Font("Symbol", 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
        this.Label60.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label60.Location = new System.Drawing.Point(274, 86);
        this.Label60.Name = "Label60";
        this.Label60.Size = new System.Drawing.Size(18, 21);
        this.Label60.TabIndex = 34;
        this.Label60.Text = "e";
        // 
        // Label37
        // 
        this.Label37.AutoSize = true;
        this.Label37.Font = new System.Drawing.Font("Symbol", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
        this.Label37.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label37.Location = new System.Drawing.Point(287, 38);
        this.Label37.Name = "Label37";
        this.Label37.Size = new System.Drawing.Size(17, 19);
        this.Label37.TabIndex = 33;
        this.Label37.Text = "g";
        // 
        // Label38
        // 
        this.Label38.AutoSize = true;
        this.Label38.Font = new System.Drawing.Font("Microsoft Sans Serif", 7F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label38.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label38.Location = new System.Drawing.Point(226, 143);
        this.Label38.Name = "Label38";
        this.Label38.Size = new System.Drawing.Size(16, 13);
        this.Label38.TabIndex = 32;
        this.Label38.Text = "-1";
        // 
        // Label39
        // 
        this.Label39.AutoSize = true;
        this.Label39.Font = new System.Drawing.Font("Microsoft Sans Serif", 7F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label39.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label39.Location = new System.Drawing.Point(206, 143);
        this.Label39.Name = "Label39";
        this.Label39.Size = new System.Drawing.Size(13, 13);
        this.Label39.TabIndex = 31;
        this.Label39.Text = "o";
        // 
        // Label40
        // 
        this.Label40.AutoSize = true;
        this.Label40.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label40.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label40.Location = new System.Drawing.Point(443, 118);
        this.Label40.Name = "Label40";
        this.Label40.Size = new System.Drawing.Size(18, 15);
        this.Label40.TabIndex = 30;
        this.Label40.Text = "%";
        // 
        // Label42
        // 
        this.Label42.AutoSize = true;
        this.Label42.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label42.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label42.Location = new System.Drawing.Point(443, 66);
        this.Label42.Name = "Label42";
        this.Label42.Size = new System.Drawing.Size(22, 15);
        this.Label42.TabIndex = 28;
        this.Label42.Text = "Pa";
        // 
        // Label43
        // 
        this.Label43.AutoSize = true;
        this.Label43.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label43.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label43.Location = new System.Drawing.Point(443, 40);
        this.Label43.Name = "Label43";
        this.Label43.Size = new System.Drawing.Size(37, 15);
        this.Label43.TabIndex = 27;
        this.Label43.Text = "N/m3";
        // 
        // Label44
        // 
        this.Label44.AutoSize = true;
        this.Label44.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label44.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label44.Location = new System.Drawing.Point(207, 170);
        this.Label44.Name = "Label44";
        this.Label44.Size = new System.Drawing.Size(43, 15);
        this.Label44.TabIndex = 26;
        this.Label44.Text = "Kg/m3";
        // 
        // Label45
        // 
        this.Label45.AutoSize = true;
        this.Label45.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label45.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label45.Location = new System.Drawing.Point(215, 148);
        this.Label45.Name = "Label45";
        this.Label45.Size = new System.Drawing.Size(17, 17);
        this.Label45.TabIndex = 25;
        this.Label45.Text = "C";
        // 
        // Label46
        // 
        this.Label46.AutoSize = true;
        this.Label46.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label46.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label46.Location = new System.Drawing.Point(207, 120);
        this.Label46.Name = "Label46";
        this.Label46.Size = new System.Drawing.Size(22, 15);
        this.Label46.TabIndex = 24;
        this.Label46.Text = "Pa";
        // 
        // Label47
        // 
        this.Label47.AutoSize = true;
        this.Label47.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label47.ForeColor = System.Drawing.Color.LimeGreen;
        this.Label47.Location = new System.Drawing.Point(207, 72);
        this.Label47.Name = "Label47";
        this.Label47.Size = new System.Drawing.Size(22, 15);
        this.Label47.TabIndex = 23;
        this.Label47.Text = "Pa";
        // 
        // Label48
        // 
        this.Label48.AutoSize = true;
        this.Label48.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label48.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label48.Location = new System.Drawing.Point(299, 145);
        this.Label48.Name = "Label48";
        this.Label48.Size = new System.Drawing.Size(13, 15);
        this.Label48.TabIndex = 22;
        this.Label48.Text = "c";
        // 
        // Label49
        // 
        this.Label49.AutoSize = true;
        this.Label49.Font = new System.Drawing.Font("Symbol", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
        this.Label49.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label49.Location = new System.Drawing.Point(286, 140);
        this.Label49.Name = "Label49";
        this.Label49.Size = new System.Drawing.Size(18, 23);
        this.Label49.TabIndex = 20;
        this.Label49.Text = "g";
        // 
        // TextBox20
        // 
        this.TextBox20.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox20.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox20.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox20.Location = new System.Drawing.Point(337, 143);
        this.TextBox20.Name = "TextBox20";
        this.TextBox20.Size = new System.Drawing.Size(100, 21);
        this.TextBox20.TabIndex = 19;
        this.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // TextBox21
        // 
        this.TextBox21.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox21.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox21.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox21.Location = new System.Drawing.Point(337, 117);
        this.TextBox21.Name = "TextBox21";
        this.TextBox21.Size = new System.Drawing.Size(100, 21);
        this.TextBox21.TabIndex = 17;
        this.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label51
        // 
        this.Label51.AutoSize = true;
        this.Label51.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label51.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label51.Location = new System.Drawing.Point(287, 120);
        this.Label51.Name = "Label51";
        this.Label51.Size = new System.Drawing.Size(19, 13);
        this.Label51.TabIndex = 16;
        this.Label51.Text = "80";
        // 
        // TextBox22
        // 
        this.TextBox22.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox22.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox22.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox22.Location = new System.Drawing.Point(337, 91);
        this.TextBox22.Name = "TextBox22";
        this.TextBox22.Size = new System.Drawing.Size(100, 21);
        this.TextBox22.TabIndex = 17;
        this.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label52
        // 
        this.Label52.AutoSize = true;
        this.Label52.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label52.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label52.Location = new System.Drawing.Point(288, 93);
        this.Label52.Name = "Label52";
        this.Label52.Size = new System.Drawing.Size(23, 17);
        this.Label52.TabIndex = 16;
        this.Label52.Text = "uk";
        // 
        // TextBox23
        // 
        this.TextBox23.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox23.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox23.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox23.Location = new System.Drawing.Point(337, 65);
        this.TextBox23.Name = "TextBox23";
        this.TextBox23.Size = new System.Drawing.Size(100, 21);
        this.TextBox23.TabIndex = 15;
        this.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label53
        // 
        this.Label53.AutoSize = true;
        this.Label53.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label53.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label53.Location = new System.Drawing.Point(287, 68);
        this.Label53.Name = "Label53";
        this.Label53.Size = new System.Drawing.Size(27, 17);
        this.Label53.TabIndex = 14;
        this.Label53.Text = "fpk";
        // 
        // TextBox24
        // 
        this.TextBox24.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox24.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox24.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox24.Location = new System.Drawing.Point(337, 39);
        this.TextBox24.Name = "TextBox24";
        this.TextBox24.Size = new System.Drawing.Size(100, 21);
        this.TextBox24.TabIndex = 13;
        this.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // TextBox25
        // 
        this.TextBox25.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox25.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox25.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox25.Location = new System.Drawing.Point(101, 169);
        this.TextBox25.Name = "TextBox25";
        this.TextBox25.Size = new System.Drawing.Size(100, 21);
        this.TextBox25.TabIndex = 11;
        this.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label54
        // 
        this.Label54.AutoSize = true;
        this.Label54.Font = new System.Drawing.Font("Symbol", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
        this.Label54.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label54.Location = new System.Drawing.Point(6, 168);
        this.Label54.Name = "Label54";
        this.Label54.Size = new System.Drawing.Size(17, 19);
        this.Label54.TabIndex = 10;
        this.Label54.Text = "r";
        // 
        // TextBox26
        // 
        this.TextBox26.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox26.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox26.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox26.Location = new System.Drawing.Point(101, 143);
        this.TextBox26.Name = "TextBox26";
        this.TextBox26.Size = new System.Drawing.Size(100, 21);
        this.TextBox26.TabIndex = 9;
        this.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label55
        // 
        this.Label55.AutoSize = true;
        this.Label55.Font = new System.Drawing.Font("Symbol", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
        this.Label55.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label55.Location = new System.Drawing.Point(6, 143);
        this.Label55.Name = "Label55";
        this.Label55.Size = new System.Drawing.Size(19, 19);
        this.Label55.TabIndex = 8;
        this.Label55.Text = "a";
        // 
        // TextBox27
        // 
        this.TextBox27.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox27.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox27.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox27.Location = new System.Drawing.Point(101, 117);
        this.TextBox27.Name = "TextBox27";
        this.TextBox27.Size = new System.Drawing.Size(100, 21);
        this.TextBox27.TabIndex = 7;
        this.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label56
        // 
        this.Label56.AutoSize = true;
        this.Label56.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label56.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label56.Location = new System.Drawing.Point(6, 120);
        this.Label56.Name = "Label56";
        this.Label56.Size = new System.Drawing.Size(32, 17);
        this.Label56.TabIndex = 6;
        this.Label56.Text = "Gxy";
        // 
        // TextBox28
        // 
        this.TextBox28.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox28.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox28.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox28.Location = new System.Drawing.Point(101, 91);
        this.TextBox28.Name = "TextBox28";
        this.TextBox28.Size = new System.Drawing.Size(100, 21);
        this.TextBox28.TabIndex = 5;
        this.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label57
        // 
        this.Label57.AutoSize = true;
        this.Label57.Font = new System.Drawing.Font("Symbol", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
        this.Label57.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label57.Location = new System.Drawing.Point(10, 90);
        this.Label57.Name = "Label57";
        this.Label57.Size = new System.Drawing.Size(16, 19);
        this.Label57.TabIndex = 4;
        this.Label57.Text = "n";
        // 
        // TextBox29
        // 
        this.TextBox29.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox29.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox29.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox29.Location = new System.Drawing.Point(101, 65);
        this.TextBox29.Name = "TextBox29";
        this.TextBox29.Size = new System.Drawing.Size(100, 21);
        this.TextBox29.TabIndex = 3;
        this.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // Label58
        // 
        this.Label58.AutoSize = true;
        this.Label58.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.Label58.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label58.Location = new System.Drawing.Point(10, 66);
        this.Label58.Name = "Label58";
        this.Label58.Size = new System.Drawing.Size(23, 16);
        this.Label58.TabIndex = 2;
        this.Label58.Text = "Ex";
        // 
        // Label59
        // 
        this.Label59.AutoSize = true;
        this.Label59.ForeColor = System.Drawing.SystemColors.ControlText;
        this.Label59.Location = new System.Drawing.Point(11, 44);
        this.Label59.Name = "Label59";
        this.Label59.Size = new System.Drawing.Size(81, 13);
        this.Label59.TabIndex = 1;
        this.Label59.Text = "Nom Acer Actiu";
        // 
        // TextBox30
        // 
        this.TextBox30.BackColor = System.Drawing.Color.WhiteSmoke;
        this.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
        this.TextBox30.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        this.TextBox30.ForeColor = System.Drawing.SystemColors.InfoText;
        this.TextBox30.Location = new System.Drawing.Point(101, 39);
        this.TextBox30.Name = "TextBox30";
        this.TextBox30.Size = new System.Drawing.Size(100, 21);
        this.TextBox30.TabIndex = 0;
        this.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
        // 
        // FrmEditarAcerActiu
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(735, 239);
        this.Controls.Add(this.Button2);
        this.Controls.Add(this.Button1);
        this.Controls.Add(this.GroupBox6);
        this.Controls.Add(this.Label1);
        this.Controls.Add(this.TreeView2);
        this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
        this.Name = "FrmEditarAcerActiu";
        this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
        this.Text = "Editar Acer Actiu";
        GroupBox6.ResumeLayout(false);
        GroupBox6.PerformLayout();
        this.ResumeLayout(false);
        this.PerformLayout();

    }

    internal virtual System.Windows.Forms.Label Label1 { get; set; }

    private System.Windows.Forms.TreeView _TreeView2;

    /// <summary>
    /// The setter moves the AfterSelect handler from the old tree to the new one, so the assignment
    /// in InitializeComponent is what wires selection to TreeView2_AfterSelect.
    /// </summary>
    internal virtual System.Windows.Forms.TreeView TreeView2
    {
        get
        {
            return _TreeView2;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_TreeView2 is not null)
            {
                _TreeView2.AfterSelect -= TreeView2_AfterSelect;
            }

            _TreeView2 = value;
            if (_TreeView2 is not null)
            {
                _TreeView2.AfterSelect += TreeView2_AfterSelect;
            }
        }
    }

    internal virtual System.Windows.Forms.ImageList ImageList1 { get; set; }
    private System.Windows.Forms.Button _Button2;

    /// <summary>
    /// Hooks the Acceptar button to Button2_Click_1 in the same way as TreeView2.
    /// </summary>
    internal virtual System.Windows.Forms.Button Button2
    {
        get
        {
            return _Button2;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Button2 is not null)
            {
                _Button2.Click -= Button2_Click_1;
            }

            _Button2 = value;
            if (_Button2 is not null)
            {
                _Button2.Click += Button2_Click_1;
            }
        }
    }

    private System.Windows.Forms.Button _Button1;

    /// <summary>
    /// Hooks the Sortir button to Button1_Click_1.
    /// </summary>
    internal virtual System.Windows.Forms.Button Button1
    {
        get
        {
            return _Button1;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Button1 is not null)
            {
                _Button1.Click -= Button1_Click_1;
            }

            _Button1 = value;
            if (_Button1 is not null)
            {
                _Button1.Click += Button1_Click_1;
            }
        }
    }

    internal virtual System.Windows.Forms.GroupBox GroupBox6 { get; set; }
    internal virtual System.Windows.Forms.Label Label41 { get; set; }
    internal virtual System.Windows.Forms.Label Label60 { get; set; }
    internal virtual System.Windows.Forms.Label Label37 { get; set; }
    internal virtual System.Windows.Forms.Label Label38 { get; set; }
    internal virtual System.Windows.Forms.Label Label39 { get; set; }
    internal virtual System.Windows.Forms.Label Label40 { get; set; }
    internal virtual System.Windows.Forms.Label Label42 { get; set; }
    internal virtual System.Windows.Forms.Label Label43 { get; set; }
    internal virtual System.Windows.Forms.Label Label44 { get; set; }
    internal virtual System.Windows.Forms.Label Label45 { get; set; }
    internal virtual System.Windows.Forms.Label Label46 { get; set; }
    internal virtual System.Windows.Forms.Label Label47 { get; set; }
    internal virtual System.Windows.Forms.Label Label48 { get; set; }
    internal virtual System.Windows.Forms.Label Label49 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox20 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox21 { get; set; }
    internal virtual System.Windows.Forms.Label Label51 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox22 { get; set; }
    internal virtual System.Windows.Forms.Label Label52 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox23 { get; set; }
    internal virtual System.Windows.Forms.Label Label53 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox24 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox25 { get; set; }
    internal virtual System.Windows.Forms.Label Label54 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox26 { get; set; }
    internal virtual System.Windows.Forms.Label Label55 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox27 { get; set; }
    internal virtual System.Windows.Forms.Label Label56 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox28 { get; set; }
    internal virtual System.Windows.Forms.Label Label57 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox29 { get; set; }
    internal virtual System.Windows.Forms.Label Label58 { get; set; }
    internal virtual System.Windows.Forms.Label Label59 { get; set; }
    internal virtual System.Windows.Forms.TextBox TextBox30 { get; set; }
    /// <summary>
    /// Text of the root node; TreeView2_AfterSelect ignores a selection whose text equals this
    /// value.
    /// </summary>
    public string m_NomTaulaUsuari;
    public bool m_NodeMouseClick;
    public string m_NomAcerActiuClicat;
    /// <summary>
    /// Row of m_MatriuDeDades for the last matched selection; it keeps its old value when a
    /// selected name matches no row.
    /// </summary>
    public int m_FilaDeAcerActiuQuePertany;
    public bool m_FrmEditarAcerActiuTotAcceptat;
    public object[,] m_MatriuDeDades;

    /// <summary>
    /// Adds one root node, then adds every name as a child of Nodes[0]. That node is the new root
    /// only when the tree was empty, so BuidarTreeView should run first. For example, three names
    /// give UBound 2 and the loop adds children 0, 1 and 2; an empty array gives UBound -1 and adds
    /// none.
    /// </summary>
    public void OmplirTreeView(string NomTaulaUsuari, string[] VectorSubNoms)
    {
        {
            var withBlock = TreeView2;
            System.Windows.Forms.TreeNode rootNodeMaterial = new System.Windows.Forms.TreeNode();
            object NodeFillMaterial;
            NodeFillMaterial = NomTaulaUsuari;
            rootNodeMaterial = withBlock.Nodes.Add(Conversions.ToString(NodeFillMaterial));
            int I = 0;
            int Q = Information.UBound(VectorSubNoms, 1);
            // Inserim el nom de l'acer
            for (I = 0; I <= Q; I++)
            {
                NodeFillMaterial = VectorSubNoms[I];
                {
                    var withBlock1 = withBlock.Nodes[0];
                    rootNodeMaterial = withBlock1.Nodes.Add(Conversions.ToString(NodeFillMaterial));
                }
            }
        }
    }

    /// <summary>
    /// Removes the first top-level node Count times, which empties the tree together with every
    /// child, since each child belongs to a removed root. For example, Count 1 gives P 0 and a
    /// single removal.
    /// </summary>
    public void BuidarTreeView()
    {
        int J = 0;
        int P;
        {
            var withBlock = TreeView2.Nodes.Count;
            P = withBlock - 1;
        }

        for (J = 0; J <= P; J++)
            TreeView2.Nodes.RemoveAt(0);
    }

    /// <summary>
    /// Sortir clears the acceptance flag so the caller can tell the dialog was left without
    /// accepting.
    /// </summary>
    private void Button1_Click_1(object sender, System.EventArgs e)
    {
        m_FrmEditarAcerActiuTotAcceptat = false;
        Close();
    }

    private void Button2_Click_1(object sender, System.EventArgs e)
    {
        // En aquest cas no es fan comprovacions i es treu el Frm del intercanvi de matrius amb els formularis pare i t'envia directament al Frm pare
        m_FrmEditarAcerActiuTotAcceptat = true;
        // The flag is set before Close, so it is already true while the form closes.
        Close();
    }

    /// <summary>
    /// Looks up the selected steel by name and fills the text boxes from its matrix row; a click on
    /// the root does nothing.
    /// </summary>
    private void TreeView2_AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
    {
        int IndexAcerActiu = default, I, P;
        m_NomAcerActiuClicat = TreeView2.SelectedNode.Text;
        // The false argument makes this a binary, case-sensitive comparison.
        if (Operators.CompareString(m_NomAcerActiuClicat, m_NomTaulaUsuari, false) == 0)
        {
        }
        else
        {
            // Cerca del lloc a la matriu de dades on hi ha nom tria per l'usuari
            P = Information.UBound(m_MatriuDeDades, 1);
            // The loop does not stop at the first match, so with duplicate names the last matching
            // row wins. If nothing matches, IndexAcerActiu stays 0, and row 0 is displayed.
            for (I = 0; I <= P; I++)
            {
                if (Operators.ConditionalCompareObjectEqual(m_NomAcerActiuClicat, m_MatriuDeDades[I, 0], false))
                {
                    IndexAcerActiu = I;
                    m_FilaDeAcerActiuQuePertany = IndexAcerActiu;
                    m_NodeMouseClick = false;
                }
            }

            // Recuperem totes les dades de la matriu i les mostrem al formulari
            TextBox30.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 0]);
            // Column order is fixed: column 0 goes to TextBox30, and each later column goes to the
            // next lower-numbered box, down to column 10 in TextBox20.
            TextBox29.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 1]);
            TextBox28.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 2]);
            TextBox27.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 3]);
            TextBox26.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 4]);
            TextBox25.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 5]);
            TextBox24.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 6]);
            TextBox23.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 7]);
            TextBox22.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 8]);
            TextBox21.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 9]);
            TextBox20.Text = Conversions.ToString(m_MatriuDeDades[IndexAcerActiu, 10]);
        }
    }
}
