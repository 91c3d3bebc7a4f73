/*
 * Drives FrmMaterial the way its caller does. Each test sets |DataDirectory|, opens the form with
 * a Load handler that fills the lists, picks catalogue nodes, clicks buttons and reads the
 * collections. Modal dialogs are answered by a WinForms timer, because ShowDialog blocks the click
 * that opens them until the dialog closes. The editing test works on a temporary copy of the
 * catalogue files, so its writes leave the files beside the test assembly as they were.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using FrmMaterials;
using Mono.Data.Sqlite;
using Xunit;

namespace Materials.Tests
{
    public class FrmMaterialTests : IDisposable
    {
        // Each test points |DataDirectory| at its catalogues; the next one starts from the default.
        public void Dispose() => AppDomain.CurrentDomain.SetData("DataDirectory", null);

        /// <summary>
        /// The folder of the test assembly, where the BaseDades*.mdb catalogues are expected.
        /// </summary>
        static readonly string Cataleg = Path.GetDirectoryName(typeof(FrmMaterialTests).Assembly.Location);

        // Opened as POSTit opens it: the caller's Load handler fills the lists after the form's own.
        static FrmMaterial Obrir(string carpetaDades)
        {
            // Must be set before Show, because Load reads the catalogues. Show raises Load,
            // running the form's own handler first and then this one.
            AppDomain.CurrentDomain.SetData("DataDirectory", carpetaDades);
            var f = new FrmMaterial();
            f.Load += (s, e) => f.OmplirTotsElsListBox();
            f.Show();
            return f;
        }

        static void Afegir(TreeView arbre, Button afegir, string taula, string nom)
        {
            // Single throws if the table or name is missing or repeated, so a catalogue change
            // makes the test fail at the pick.
            arbre.SelectedNode = arbre.Nodes.Cast<TreeNode>().Single(n => n.Text == taula).Nodes.Cast<TreeNode>().Single(n => n.Text == nom);
            afegir.PerformClick();
        }

        // Drives the next modal dialog of type T (titled titol, if given) once it is up.
        static void QuanSObri<T>(Action<T> accio, string titol = null) where T : Form
        {
            // A System.Windows.Forms.Timer ticks on the UI thread, so it keeps firing inside the
            // dialog's modal loop. It is stopped before accio runs, so a QuanSObri started inside
            // accio starts fresh.
            var rellotge = new Timer { Interval = 50 };
            rellotge.Tick += (s, e) =>
            {
                var d = Application.OpenForms.OfType<T>().FirstOrDefault(x => x.Visible && (titol == null || x.Text == titol));
                if (d == null) return;
                rellotge.Stop();
                accio(d);
            };
            rellotge.Start();
        }

        /// <summary>
        /// ExecuteScalar returns the first column of the first row. COUNT(*) and group_concat
        /// therefore give whole-table results, while a plain column gives only the first row's
        /// value.
        /// </summary>
        static string Usuari(string carpeta, string columna)
        {
            using (var c = new SqliteConnection("Data Source=" + Path.Combine(carpeta, "BaseDadesAcerPassiu.mdb")))
            {
                c.Open();
                return Convert.ToString(new SqliteCommand("SELECT " + columna + " FROM `Usuari`", c).ExecuteScalar());
            }
        }

        [Fact]
        public void ElsMaterialsAfegitsDelCatalegArribenAlQueCridaEnAcceptar()
        {
            var f = Obrir(Cataleg);
            Afegir(f.TreeView1, f.Button3, "EHE (HA)", "HA-25");
            Afegir(f.TreeView1, f.Button3, "EC2", "C30/37");
            Afegir(f.TreeView2, f.Button5, "EHE", "Y 1860 S7");
            Afegir(f.TreeView3, f.Button8, "GB50010", "HRB400");
            f.ListBox1.SelectedIndex = 0;
            // HA-25 sits at index 0 and is removed, so only C30/37 should remain.
            f.Button4.PerformClick();

            bool acceptat = false;
            string formigons = null;
            double fck = 0, ex = 0, fpk = 0, delta80 = 0, fyd = 0;
            // Read in FormClosing, as the caller does, while the form is still open.
            f.FormClosing += (s, e) =>
            {
                acceptat = f.m_TotEstaAcceptat;
                formigons = string.Join(",", Enumerable.Range(0, (int)f.ClasseFormigo.ComptarNumeroDeMaterials()).Select(i => f.ClasseFormigo[i].NomFormigo));
                fck = f.ClasseFormigo[0].fckA28Dies;
                ex = f.ClasseFormigo[0].ModulEx;
                fpk = f.ClasseAcerActiu[0].fpk;
                delta80 = f.ClasseAcerActiu[0].Delta80;
                fyd = f.ClasseAcerPassiu[0].fyd;
            };
            f.Button2.PerformClick();

            Assert.True(acceptat);
            Assert.Equal("C30/37", formigons);
            // These expected values are the catalogue rows read through Valor.
            Assert.Equal(30e6, fck);
            Assert.Equal(33e9, ex);
            Assert.Equal(1.86e9, fpk);
            Assert.Equal(5.5, delta80);
            Assert.Equal(360e6, fyd);
        }

        [Fact]
        public void UnAcerPassiuNouQuedaAlProjecteIAUsuariIEsPotEditar()
        {
            // A unique temporary folder, so runs do not share or overwrite the catalogue copies.
            string copia = Path.Combine(Path.GetTempPath(), "Materials.Tests." + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(copia);
            foreach (string mdb in Directory.GetFiles(Cataleg, "BaseDades*.mdb"))
                File.Copy(mdb, Path.Combine(copia, Path.GetFileName(mdb)));
            try
            {
                var f = Obrir(copia);
                QuanSObri<FrmAcerPassiu>(d =>
                {
                    d.TextBox40.Text = "B 600 U";
                    d.TextBox39.Text = "2E+11";
                    d.TextBox33.Text = "6E+08";
                    d.Button2.PerformClick();
                });
                // Returns only after the timer's action has accepted the dialog.
                f.Button10.PerformClick();

                Assert.Equal("B 600 U", (string)f.ListBox3.Items[0]);
                Assert.Equal(6e8, f.ClasseAcerPassiu[0].fyk);
                // The database keeps the text as typed, not a reformatted number.
                Assert.Equal("6E+08", Usuari(copia, "TensioCaracterística"));

                // The same name again is refused with a message: one row, the lists as they were.
                bool avisat = false;
                QuanSObri<FrmAcerPassiu>(d =>
                {
                    d.TextBox40.Text = "B 600 U";
                    QuanSObri<Form>(m => { avisat = true; m.Close(); }, "Avís");
                    d.Button2.PerformClick();
                });
                f.Button10.PerformClick();
                Assert.True(avisat);
                // The repeated name gets no second row.
                Assert.Equal("1", Usuari(copia, "COUNT(*)"));
                Assert.Equal(new object[] { "B 600 U" }, f.ListBox3.Items.Cast<object>());
                Assert.Equal(1, f.ClasseAcerPassiu.ComptarNumeroDeMaterials());

                QuanSObri<FrmEditarAcerPassiu>(d =>
                {
                    // Nodes[0] is the Usuari root, and its first child is the steel added above.
                    d.TreeView2.SelectedNode = d.TreeView2.Nodes[0].Nodes[0];
                    d.TextBox33.Text = "6.5E+08";
                    d.Button2.PerformClick();
                });
                f.Button11.PerformClick();

                // Renaming another user steel to that name is refused too: both rows and the list stay.
                QuanSObri<FrmAcerPassiu>(d =>
                {
                    d.TextBox40.Text = "B 700 U";
                    d.TextBox33.Text = "7E+08";
                    d.Button2.PerformClick();
                });
                f.Button10.PerformClick();
                avisat = false;
                QuanSObri<FrmEditarAcerPassiu>(d =>
                {
                    // The second child is B 700 U, renamed here to the first steel's name.
                    d.TreeView2.SelectedNode = d.TreeView2.Nodes[0].Nodes[1];
                    d.TextBox40.Text = "B 600 U";
                    QuanSObri<Form>(m => { avisat = true; m.Close(); }, "Avís");
                    d.Button2.PerformClick();
                });
                f.Button11.PerformClick();
                Assert.True(avisat);
                Assert.Equal("B 600 U,B 700 U", Usuari(copia, "group_concat(TipusAcerPassiu)"));
                Assert.Equal("6.5E+08,7E+08", Usuari(copia, "group_concat(TensioCaracterística)"));
                Assert.Equal(new object[] { "B 600 U", "B 700 U" }, f.ListBox3.Items.Cast<object>());
                // Closed without Acceptar; the collections stay readable on the closed form.
                f.Close();

                Assert.Equal("6.5E+08", Usuari(copia, "TensioCaracterística"));
                Assert.Equal("2E+11", Usuari(copia, "MòdulElasticitat"));
                // The edit reached the project's entry of the same name as well as the database.
                Assert.Equal(6.5e8, f.ClasseAcerPassiu[0].fyk);
            }
            finally
            {
                // Releases pooled connections so the copied files can be deleted.
                SqliteConnection.ClearAllPools();
                Directory.Delete(copia, true);
            }
        }

        [Fact]
        public void SortirSenseAcceptarNoAccepta()
        {
            var f = Obrir(Cataleg);
            Afegir(f.TreeView1, f.Button3, "CEB", "C30 (CEB)");
            bool? acceptat = null;
            f.FormClosing += (s, e) => acceptat = f.m_TotEstaAcceptat;
            // Sortir closes with the flag false, which the caller takes as not accepted.
            f.Button1.PerformClick();
            Assert.False(acceptat);
        }
    }
}
