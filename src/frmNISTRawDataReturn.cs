/*
 * Decodes a raw NIST daytime reply into labelled read-only boxes; assigning the raw box's text
 * fires the TextChanged handler wired in InitializeComponent, which splits the line and fills
 * every formatted box, reporting any failure through ValrilinMsg.MsgFatal.
 */
using System;
using System.Windows.Forms;
using VALRILINLibrary;

namespace SeltaLix
{
    public partial class frmNISTRawDataReturn
    {
        public frmNISTRawDataReturn()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Fills the formatted boxes from the raw line of the NIST daytime service:
        /// JJJJJ YR-MO-DA HH:MM:SS TT L H msADV UTC(NIST) OTM.
        /// </summary>
        private void TxtNISTResponseRaw_TextChanged(object sender, EventArgs e)
        {
            try
            {
                // Empty entries are dropped so repeated spaces do not shift the indices: 0 is the
                // date number, 1 date, 2 time, 3 TT, 4 L, 5 H, 6 msADV, 7 UTC(NIST).
                string[] lFields = txtNISTResponseRaw.Text.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                int lTT = int.Parse(lFields[3]);

                txtFormattedNISTJD.Text = lFields[0];
                // The reply carries a two-digit year, so "20" is prefixed.
                txtFormattedNISTDateTime.Text = "20" + lFields[1] + " " + lFields[2];
                // For example, TT 53 reaches the last branch and shows "standard time starts in 3
                // days".
                if (lTT == 0)
                {
                    txtFormattedNISTDS.Text = "Standard time";
                }
                else if (lTT == 50)
                {
                    txtFormattedNISTDS.Text = "Daylight saving time";
                }
                else if (lTT < 50)
                {
                    txtFormattedNISTDS.Text = "Standard time, daylight saving time starts in " + lTT + " days";
                }
                else
                {
                    txtFormattedNISTDS.Text = "Daylight saving time, standard time starts in " + (lTT - 50) + " days";
                }
                // L indexes the array, so values outside 0–2 throw and land in the catch.
                txtFormattedNISTLeapSecond.Text = new[] { "No", "Yes, a second is added at the end of the month", "Yes, a second is dropped at the end of the month" }[int.Parse(lFields[4])];
                // H likewise must be 0–4.
                txtFormattedNISTServerOK.Text = new[] { "Yes, healthy", "May be off by up to 5 s", "Off by more than 5 s", "Hardware or software failure", "Maintenance" }[int.Parse(lFields[5])];
                txtFormattedNISTNetworkMs.Text = lFields[6];
                txtFormattedNISTUTCConfirmation.Text = lFields[7];
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void Label1_Click(object sender, EventArgs e)
        {
        }

        private void frmNISTRawDataReturn_Load(object sender, EventArgs e)
        {
        }
    }
}
