using System;
using System.Windows.Forms;

namespace SeltaLix
{
    public partial class frmNISTRawDataReturn
    {
        public frmNISTRawDataReturn()
        {
            // Creates and lays out every control; the control fields stay null until this runs.
            InitializeComponent();
        }

        private void TxtNISTReposnseRaw_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label1_Click(object sender, EventArgs e)
        {
        }

        private void frmNISTRawDataReturn_Load(object sender, EventArgs e)
        {
        }
    }
}
