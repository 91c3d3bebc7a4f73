namespace FrmMaterials
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FrmAcerPassiu : System.Windows.Forms.Form
    {
        // És sobreescrit per desprotegir els controls.
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components is not null)
            {
                components.Dispose();
            }

            base.Dispose(disposing);
        }

        // Es requereix pel Windows Form Designer.
        private System.ComponentModel.IContainer components;

        // NOTA: el procediment següent és necessari pel Windows Form Designer.
        // Es pot modificar utilitzant el Windows Form Designer.  
        // No es pot modificar utilitzant l'editor de codis.
        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            GroupBox8 = new System.Windows.Forms.GroupBox();
            Label74 = new System.Windows.Forms.Label();
            Label86 = new System.Windows.Forms.Label();
            Label72 = new System.Windows.Forms.Label();
            Label73 = new System.Windows.Forms.Label();
            Label50 = new System.Windows.Forms.Label();
            Label61 = new System.Windows.Forms.Label();
            Label83 = new System.Windows.Forms.Label();
            Label84 = new System.Windows.Forms.Label();
            TextBox41 = new System.Windows.Forms.TextBox();
            Label62 = new System.Windows.Forms.Label();
            Label63 = new System.Windows.Forms.Label();
            Label64 = new System.Windows.Forms.Label();
            Label65 = new System.Windows.Forms.Label();
            Label66 = new System.Windows.Forms.Label();
            Label67 = new System.Windows.Forms.Label();
            Label68 = new System.Windows.Forms.Label();
            Label69 = new System.Windows.Forms.Label();
            Label70 = new System.Windows.Forms.Label();
            Label71 = new System.Windows.Forms.Label();
            TextBox19 = new System.Windows.Forms.TextBox();
            TextBox31 = new System.Windows.Forms.TextBox();
            TextBox32 = new System.Windows.Forms.TextBox();
            TextBox33 = new System.Windows.Forms.TextBox();
            Label76 = new System.Windows.Forms.Label();
            TextBox34 = new System.Windows.Forms.TextBox();
            TextBox35 = new System.Windows.Forms.TextBox();
            Label77 = new System.Windows.Forms.Label();
            TextBox36 = new System.Windows.Forms.TextBox();
            Label78 = new System.Windows.Forms.Label();
            TextBox37 = new System.Windows.Forms.TextBox();
            Label79 = new System.Windows.Forms.Label();
            TextBox38 = new System.Windows.Forms.TextBox();
            Label80 = new System.Windows.Forms.Label();
            TextBox39 = new System.Windows.Forms.TextBox();
            Label81 = new System.Windows.Forms.Label();
            TextBox40 = new System.Windows.Forms.TextBox();
            Button2 = new System.Windows.Forms.Button();
            Button1 = new System.Windows.Forms.Button();
            GroupBox8.SuspendLayout();
            SuspendLayout();
            // 
            // GroupBox8
            // 
            GroupBox8.BackColor = System.Drawing.SystemColors.Control;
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
            GroupBox8.ForeColor = System.Drawing.SystemColors.Desktop;
            GroupBox8.Location = new System.Drawing.Point(13, 12);
            GroupBox8.Name = "GroupBox8";
            GroupBox8.Size = new System.Drawing.Size(494, 206);
            GroupBox8.TabIndex = 18;
            GroupBox8.TabStop = false;
            GroupBox8.Text = " Propietats Mecàniques del Nou Acer Passiu";
            // 
            // Label74
            // 
            Label74.AutoSize = true;
            Label74.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label74.ForeColor = System.Drawing.Color.LimeGreen;
            Label74.Location = new System.Drawing.Point(443, 80);
            Label74.Name = "Label74";
            Label74.Size = new System.Drawing.Size(22, 15);
            Label74.TabIndex = 29;
            Label74.Text = "Pa";
            // 
            // Label86
            // 
            Label86.AutoSize = true;
            Label86.ForeColor = System.Drawing.SystemColors.ControlText;
            Label86.Location = new System.Drawing.Point(11, 32);
            Label86.Name = "Label86";
            Label86.Size = new System.Drawing.Size(88, 13);
            Label86.TabIndex = 37;
            Label86.Text = "Nom Acer Passiu";
            // 
            // Label72
            // 
            Label72.AutoSize = true;
            Label72.Font = new System.Drawing.Font("Symbol", 12.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(2));
            Label72.ForeColor = System.Drawing.SystemColors.ControlText;
            Label72.Location = new System.Drawing.Point(278, 127);
            Label72.Name = "Label72";
            Label72.Size = new System.Drawing.Size(18, 21);
            Label72.TabIndex = 42;
            Label72.Text = "e";
            // 
            // Label73
            // 
            Label73.AutoSize = true;
            Label73.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label73.ForeColor = System.Drawing.SystemColors.ControlText;
            Label73.Location = new System.Drawing.Point(292, 134);
            Label73.Name = "Label73";
            Label73.Size = new System.Drawing.Size(23, 17);
            Label73.TabIndex = 41;
            Label73.Text = "uk";
            // 
            // Label50
            // 
            Label50.AutoSize = true;
            Label50.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label50.ForeColor = System.Drawing.SystemColors.ControlText;
            Label50.Location = new System.Drawing.Point(287, 108);
            Label50.Name = "Label50";
            Label50.Size = new System.Drawing.Size(23, 17);
            Label50.TabIndex = 40;
            Label50.Text = "ftk";
            // 
            // Label61
            // 
            Label61.AutoSize = true;
            Label61.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label61.ForeColor = System.Drawing.SystemColors.ControlText;
            Label61.Location = new System.Drawing.Point(287, 80);
            Label61.Name = "Label61";
            Label61.Size = new System.Drawing.Size(27, 17);
            Label61.TabIndex = 39;
            Label61.Text = "fyd";
            // 
            // Label83
            // 
            Label83.AutoSize = true;
            Label83.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label83.ForeColor = System.Drawing.SystemColors.ControlText;
            Label83.Location = new System.Drawing.Point(299, 160);
            Label83.Name = "Label83";
            Label83.Size = new System.Drawing.Size(13, 15);
            Label83.TabIndex = 38;
            Label83.Text = "c";
            // 
            // Label84
            // 
            Label84.AutoSize = true;
            Label84.Font = new System.Drawing.Font("Symbol", 14.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(2));
            Label84.ForeColor = System.Drawing.SystemColors.ControlText;
            Label84.Location = new System.Drawing.Point(286, 155);
            Label84.Name = "Label84";
            Label84.Size = new System.Drawing.Size(18, 23);
            Label84.TabIndex = 37;
            Label84.Text = "g";
            // 
            // TextBox41
            // 
            TextBox41.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox41.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox41.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox41.Location = new System.Drawing.Point(337, 158);
            TextBox41.Name = "TextBox41";
            TextBox41.Size = new System.Drawing.Size(100, 21);
            TextBox41.TabIndex = 36;
            TextBox41.Text = "0";
            TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label62
            // 
            Label62.AutoSize = true;
            Label62.Font = new System.Drawing.Font("Symbol", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(2));
            Label62.ForeColor = System.Drawing.SystemColors.ControlText;
            Label62.Location = new System.Drawing.Point(287, 26);
            Label62.Name = "Label62";
            Label62.Size = new System.Drawing.Size(17, 19);
            Label62.TabIndex = 33;
            Label62.Text = "g";
            // 
            // Label63
            // 
            Label63.AutoSize = true;
            Label63.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label63.ForeColor = System.Drawing.Color.LimeGreen;
            Label63.Location = new System.Drawing.Point(226, 131);
            Label63.Name = "Label63";
            Label63.Size = new System.Drawing.Size(16, 13);
            Label63.TabIndex = 32;
            Label63.Text = "-1";
            // 
            // Label64
            // 
            Label64.AutoSize = true;
            Label64.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label64.ForeColor = System.Drawing.Color.LimeGreen;
            Label64.Location = new System.Drawing.Point(206, 131);
            Label64.Name = "Label64";
            Label64.Size = new System.Drawing.Size(13, 13);
            Label64.TabIndex = 31;
            Label64.Text = "o";
            // 
            // Label65
            // 
            Label65.AutoSize = true;
            Label65.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label65.ForeColor = System.Drawing.Color.LimeGreen;
            Label65.Location = new System.Drawing.Point(443, 106);
            Label65.Name = "Label65";
            Label65.Size = new System.Drawing.Size(22, 15);
            Label65.TabIndex = 30;
            Label65.Text = "Pa";
            // 
            // Label66
            // 
            Label66.AutoSize = true;
            Label66.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label66.ForeColor = System.Drawing.Color.LimeGreen;
            Label66.Location = new System.Drawing.Point(443, 54);
            Label66.Name = "Label66";
            Label66.Size = new System.Drawing.Size(22, 15);
            Label66.TabIndex = 28;
            Label66.Text = "Pa";
            // 
            // Label67
            // 
            Label67.AutoSize = true;
            Label67.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label67.ForeColor = System.Drawing.Color.LimeGreen;
            Label67.Location = new System.Drawing.Point(443, 28);
            Label67.Name = "Label67";
            Label67.Size = new System.Drawing.Size(37, 15);
            Label67.TabIndex = 27;
            Label67.Text = "N/m3";
            // 
            // Label68
            // 
            Label68.AutoSize = true;
            Label68.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label68.ForeColor = System.Drawing.Color.LimeGreen;
            Label68.Location = new System.Drawing.Point(207, 158);
            Label68.Name = "Label68";
            Label68.Size = new System.Drawing.Size(43, 15);
            Label68.TabIndex = 26;
            Label68.Text = "Kg/m3";
            // 
            // Label69
            // 
            Label69.AutoSize = true;
            Label69.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label69.ForeColor = System.Drawing.Color.LimeGreen;
            Label69.Location = new System.Drawing.Point(215, 136);
            Label69.Name = "Label69";
            Label69.Size = new System.Drawing.Size(17, 17);
            Label69.TabIndex = 25;
            Label69.Text = "C";
            // 
            // Label70
            // 
            Label70.AutoSize = true;
            Label70.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label70.ForeColor = System.Drawing.Color.LimeGreen;
            Label70.Location = new System.Drawing.Point(207, 108);
            Label70.Name = "Label70";
            Label70.Size = new System.Drawing.Size(22, 15);
            Label70.TabIndex = 24;
            Label70.Text = "Pa";
            // 
            // Label71
            // 
            Label71.AutoSize = true;
            Label71.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label71.ForeColor = System.Drawing.Color.LimeGreen;
            Label71.Location = new System.Drawing.Point(207, 60);
            Label71.Name = "Label71";
            Label71.Size = new System.Drawing.Size(22, 15);
            Label71.TabIndex = 23;
            Label71.Text = "Pa";
            // 
            // TextBox19
            // 
            TextBox19.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox19.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox19.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox19.Location = new System.Drawing.Point(337, 131);
            TextBox19.Name = "TextBox19";
            TextBox19.Size = new System.Drawing.Size(100, 21);
            TextBox19.TabIndex = 19;
            TextBox19.Text = "0";
            TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // TextBox31
            // 
            TextBox31.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox31.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox31.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox31.Location = new System.Drawing.Point(337, 105);
            TextBox31.Name = "TextBox31";
            TextBox31.Size = new System.Drawing.Size(100, 21);
            TextBox31.TabIndex = 17;
            TextBox31.Text = "0";
            TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // TextBox32
            // 
            TextBox32.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox32.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox32.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox32.Location = new System.Drawing.Point(337, 79);
            TextBox32.Name = "TextBox32";
            TextBox32.Size = new System.Drawing.Size(100, 21);
            TextBox32.TabIndex = 17;
            TextBox32.Text = "0";
            TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // TextBox33
            // 
            TextBox33.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox33.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox33.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox33.Location = new System.Drawing.Point(337, 53);
            TextBox33.Name = "TextBox33";
            TextBox33.Size = new System.Drawing.Size(100, 21);
            TextBox33.TabIndex = 15;
            TextBox33.Text = "0";
            TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label76
            // 
            Label76.AutoSize = true;
            Label76.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label76.ForeColor = System.Drawing.SystemColors.ControlText;
            Label76.Location = new System.Drawing.Point(287, 56);
            Label76.Name = "Label76";
            Label76.Size = new System.Drawing.Size(26, 17);
            Label76.TabIndex = 14;
            Label76.Text = "fyk";
            // 
            // TextBox34
            // 
            TextBox34.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox34.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox34.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox34.Location = new System.Drawing.Point(337, 27);
            TextBox34.Name = "TextBox34";
            TextBox34.Size = new System.Drawing.Size(100, 21);
            TextBox34.TabIndex = 13;
            TextBox34.Text = "0";
            TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // TextBox35
            // 
            TextBox35.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox35.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox35.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox35.Location = new System.Drawing.Point(101, 157);
            TextBox35.Name = "TextBox35";
            TextBox35.Size = new System.Drawing.Size(100, 21);
            TextBox35.TabIndex = 11;
            TextBox35.Text = "0";
            TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label77
            // 
            Label77.AutoSize = true;
            Label77.Font = new System.Drawing.Font("Symbol", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(2));
            Label77.ForeColor = System.Drawing.SystemColors.ControlText;
            Label77.Location = new System.Drawing.Point(11, 156);
            Label77.Name = "Label77";
            Label77.Size = new System.Drawing.Size(17, 19);
            Label77.TabIndex = 10;
            Label77.Text = "r";
            // 
            // TextBox36
            // 
            TextBox36.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox36.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox36.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox36.Location = new System.Drawing.Point(101, 131);
            TextBox36.Name = "TextBox36";
            TextBox36.Size = new System.Drawing.Size(100, 21);
            TextBox36.TabIndex = 9;
            TextBox36.Text = "0";
            TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label78
            // 
            Label78.AutoSize = true;
            Label78.Font = new System.Drawing.Font("Symbol", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(2));
            Label78.ForeColor = System.Drawing.SystemColors.ControlText;
            Label78.Location = new System.Drawing.Point(11, 134);
            Label78.Name = "Label78";
            Label78.Size = new System.Drawing.Size(19, 19);
            Label78.TabIndex = 8;
            Label78.Text = "a";
            // 
            // TextBox37
            // 
            TextBox37.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox37.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox37.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox37.Location = new System.Drawing.Point(101, 105);
            TextBox37.Name = "TextBox37";
            TextBox37.Size = new System.Drawing.Size(100, 21);
            TextBox37.TabIndex = 7;
            TextBox37.Text = "0";
            TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label79
            // 
            Label79.AutoSize = true;
            Label79.Font = new System.Drawing.Font("Microsoft Sans Serif", 10.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label79.ForeColor = System.Drawing.SystemColors.ControlText;
            Label79.Location = new System.Drawing.Point(11, 108);
            Label79.Name = "Label79";
            Label79.Size = new System.Drawing.Size(32, 17);
            Label79.TabIndex = 6;
            Label79.Text = "Gxy";
            // 
            // TextBox38
            // 
            TextBox38.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox38.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox38.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox38.Location = new System.Drawing.Point(101, 79);
            TextBox38.Name = "TextBox38";
            TextBox38.Size = new System.Drawing.Size(100, 21);
            TextBox38.TabIndex = 5;
            TextBox38.Text = "0";
            TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label80
            // 
            Label80.AutoSize = true;
            Label80.Font = new System.Drawing.Font("Symbol", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(2));
            Label80.ForeColor = System.Drawing.SystemColors.ControlText;
            Label80.Location = new System.Drawing.Point(10, 78);
            Label80.Name = "Label80";
            Label80.Size = new System.Drawing.Size(16, 19);
            Label80.TabIndex = 4;
            Label80.Text = "n";
            // 
            // TextBox39
            // 
            TextBox39.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox39.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox39.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox39.Location = new System.Drawing.Point(101, 53);
            TextBox39.Name = "TextBox39";
            TextBox39.Size = new System.Drawing.Size(100, 21);
            TextBox39.TabIndex = 3;
            TextBox39.Text = "0";
            TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label81
            // 
            Label81.AutoSize = true;
            Label81.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            Label81.ForeColor = System.Drawing.SystemColors.ControlText;
            Label81.Location = new System.Drawing.Point(11, 56);
            Label81.Name = "Label81";
            Label81.Size = new System.Drawing.Size(23, 16);
            Label81.TabIndex = 2;
            Label81.Text = "Ex";
            // 
            // TextBox40
            // 
            TextBox40.BackColor = System.Drawing.Color.WhiteSmoke;
            TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            TextBox40.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0));
            TextBox40.ForeColor = System.Drawing.SystemColors.InfoText;
            TextBox40.Location = new System.Drawing.Point(101, 27);
            TextBox40.Name = "TextBox40";
            TextBox40.Size = new System.Drawing.Size(100, 21);
            TextBox40.TabIndex = 0;
            TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Button2
            // 
            Button2.FlatStyle = System.Windows.Forms.FlatStyle.System;
            Button2.Location = new System.Drawing.Point(513, 169);
            Button2.Name = "Button2";
            Button2.Size = new System.Drawing.Size(75, 23);
            Button2.TabIndex = 73;
            Button2.Text = "Acceptar";
            // 
            // Button1
            // 
            Button1.FlatStyle = System.Windows.Forms.FlatStyle.System;
            Button1.Location = new System.Drawing.Point(513, 198);
            Button1.Name = "Button1";
            Button1.Size = new System.Drawing.Size(75, 23);
            Button1.TabIndex = 72;
            Button1.Text = "Sortir";
            // 
            // FrmAcerPassiu
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(600, 247);
            Controls.Add(Button2);
            Controls.Add(Button1);
            Controls.Add(GroupBox8);
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            Name = "FrmAcerPassiu";
            StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            Text = "Crear Nou Acer Passiu";
            GroupBox8.ResumeLayout(false);
            GroupBox8.PerformLayout();
            ResumeLayout(false);
        }

        internal virtual System.Windows.Forms.GroupBox GroupBox8 { get; set; }
        internal virtual System.Windows.Forms.Label Label74 { get; set; }
        internal virtual System.Windows.Forms.Label Label86 { get; set; }
        internal virtual System.Windows.Forms.Label Label72 { get; set; }
        internal virtual System.Windows.Forms.Label Label73 { get; set; }
        internal virtual System.Windows.Forms.Label Label50 { get; set; }
        internal virtual System.Windows.Forms.Label Label61 { get; set; }
        internal virtual System.Windows.Forms.Label Label83 { get; set; }
        internal virtual System.Windows.Forms.Label Label84 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox41 { get; set; }
        internal virtual System.Windows.Forms.Label Label62 { get; set; }
        internal virtual System.Windows.Forms.Label Label63 { get; set; }
        internal virtual System.Windows.Forms.Label Label64 { get; set; }
        internal virtual System.Windows.Forms.Label Label65 { get; set; }
        internal virtual System.Windows.Forms.Label Label66 { get; set; }
        internal virtual System.Windows.Forms.Label Label67 { get; set; }
        internal virtual System.Windows.Forms.Label Label68 { get; set; }
        internal virtual System.Windows.Forms.Label Label69 { get; set; }
        internal virtual System.Windows.Forms.Label Label70 { get; set; }
        internal virtual System.Windows.Forms.Label Label71 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox19 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox31 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox32 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox33 { get; set; }
        internal virtual System.Windows.Forms.Label Label76 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox34 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox35 { get; set; }
        internal virtual System.Windows.Forms.Label Label77 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox36 { get; set; }
        internal virtual System.Windows.Forms.Label Label78 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox37 { get; set; }
        internal virtual System.Windows.Forms.Label Label79 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox38 { get; set; }
        internal virtual System.Windows.Forms.Label Label80 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox39 { get; set; }
        internal virtual System.Windows.Forms.Label Label81 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBox40 { get; set; }
        private System.Windows.Forms.Button _Button2;

        internal virtual System.Windows.Forms.Button Button2
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button2;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler eventHandler = Button2_Click;
                if (_Button2 is not null)
                {
                    _Button2.Click -= eventHandler;
                }

                _Button2 = value;
                if (_Button2 is not null)
                {
                    _Button2.Click += eventHandler;
                }
            }
        }

        private System.Windows.Forms.Button _Button1;

        internal virtual System.Windows.Forms.Button Button1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler eventHandler = Button1_Click;
                if (_Button1 is not null)
                {
                    _Button1.Click -= eventHandler;
                }

                _Button1 = value;
                if (_Button1 is not null)
                {
                    _Button1.Click += eventHandler;
                }
            }
        }
    }
}
