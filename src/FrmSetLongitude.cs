/*
 * Edits the stored longitude as degrees, minutes, seconds and east or west: load copies the
 * settings into the controls, OK writes them back, saves them and closes with OK, and Cancel
 * closes without writing anything.
 */
using System;
using System.Windows.Forms;
using VALRILINLibrary;

namespace SeltaLix
{
    public partial class FrmSetLongitude : Form
    {
        public FrmSetLongitude()
        {
            InitializeComponent();
        }

        private void FrmSetLongitude_Load(object sender, EventArgs e)
        {
            try
            {
                // A stored value outside the designer ranges, degrees 0 to 180 or minutes and
                // seconds 0 to 59, makes the NumericUpDown throw into the catch below.
                nudDegs.Value = My_Project.Settings.Default.LongitudeDegs;
                nudMins.Value = My_Project.Settings.Default.LongitudeMins;
                nudSecs.Value = My_Project.Settings.Default.LongitudeSecs;
                rbEast.Checked = My_Project.Settings.Default.LongitudeEast;
                rbWest.Checked = !My_Project.Settings.Default.LongitudeEast;
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            try
            {
                // Saved at once, so the longitude is kept after a restart as well.
                My_Project.Settings.Default.LongitudeDegs = (int)nudDegs.Value;
                My_Project.Settings.Default.LongitudeMins = (int)nudMins.Value;
                My_Project.Settings.Default.LongitudeSecs = (int)nudSecs.Value;
                My_Project.Settings.Default.LongitudeEast = rbEast.Checked;
                My_Project.Settings.Default.Save();
                // Setting DialogResult closes the modal dialog; if Save throws, this line is
                // skipped and the dialog stays open.
                DialogResult = DialogResult.OK;
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }
    }
}
