/*
 * Fills the About dialog's title and version labels from the application info on load; its OK
 * button is both the accept and the cancel button, so Enter and Esc both close it.
 */
using System;
using System.Windows.Forms;
using VALRILINLibrary;

namespace SeltaLix
{
    public partial class FrmAbout : Form
    {
        public FrmAbout()
        {
            InitializeComponent();
        }

        private void FrmAbout_Load(object sender, EventArgs e)
        {
            try
            {
                lblTitle.Text = My.MyProject.Application.Info.Title;
                lblVersion.Text = "Version " + My.MyProject.Application.Info.Version.ToString();
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }
    }
}
