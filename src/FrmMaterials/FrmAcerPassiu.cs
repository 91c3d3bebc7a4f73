/*
 * Records whether the dialog was confirmed: Button2 sets the flag true and Button1 sets it false,
 * and both close the form, so callers read the flag afterwards.
 */
using System;
using System.Runtime.CompilerServices;
using System.Collections;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace FrmMaterials
{
    public partial class FrmAcerPassiu : Form
    {
        private static ArrayList __ENCList = new ArrayList();

        public bool m_FrmAcerPassiuAcceptat;

        public FrmAcerPassiu()
        {
            // A weak reference lets the shared static list hold this form without keeping it
            // alive.
            __ENCList.Add(new WeakReference(this));
            m_FrmAcerPassiuAcceptat = false;
            InitializeComponent();
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            m_FrmAcerPassiuAcceptat = false;
            Close();
        }

        private void Button2_Click(object sender, EventArgs e)
        {
            m_FrmAcerPassiuAcceptat = true;
            Close();
        }
    }
}
