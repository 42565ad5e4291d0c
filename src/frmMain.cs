/*
 * Runs a sidereal clock: on load and on each 1000 ms timer tick, ShowTimes reads the UTC clock and
 * the stored longitude, gets GMST, LMST and their apparent forms, and writes them all to labels.
 * Menu items open the longitude dialog and then redraw, fetch one NIST daytime reply over TCP into
 * a second form, or show the About dialog, each through the shared My.MyProject.Forms instances.
 */
using System;
using System.Globalization;
using System.IO;
using System.Net.Sockets;
using System.Windows.Forms;
using VALRILINLibrary;

namespace SeltaLix
{
    public partial class frmMain : Form
    {
        public frmMain()
        {
            InitializeComponent();
        }

        private void frmMain_Load(object sender, EventArgs e)
        {
            try
            {
                // Drawing once first fills the labels at once instead of after the first tick.
                ShowTimes();
                tmrClock.Start();
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void tmrClock_Tick(object sender, EventArgs e)
        {
            try
            {
                ShowTimes();
            }
            catch (Exception ex)
            {
                // Stop before the message so further ticks do not raise more errors.
                tmrClock.Stop();
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        /// <summary>
        /// Shows the UTC date and time, the longitude from the settings and the four sidereal
        /// times for this second.
        /// </summary>
        private void ShowTimes()
        {
            var lSettings = My_Project.Settings.Default;
            // A single UtcNow read feeds both date and time, so the two shown always belong to the
            // same instant, even across midnight.
            DateTime lNow = DateTime.UtcNow;
            // Invariant culture keeps the colons whatever the user's time separator is.
            string lTime = lNow.ToString("HH:mm:ss", CultureInfo.InvariantCulture);
            double lGMST = 0, lLMST = 0, lApparentGMST = 0, lApparentLMST = 0;

            // CalcSiderialTime takes the longitude in degrees, negative for west.
            double lLong = convertDatesTimes.HmsToDecimal(lSettings.LongitudeDegs, lSettings.LongitudeMins, lSettings.LongitudeSecs);
            // The settings keep magnitude and side apart, so a west longitude gets its sign here.
            if (!lSettings.LongitudeEast)
            {
                lLong = -lLong;
            }
            // The zero initialisers are there because ref arguments must be assigned before the
            // call.
            siderialtime.CalcSiderialTime(lNow.Date, lTime, lLong, ref lGMST, ref lLMST, ref lApparentGMST, ref lApparentLMST);

            lblUTCDate.Text = lNow.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture);
            lblUTCTime.Text = lTime;
            // Only minutes and seconds are padded: degrees 5, minutes 3, seconds 7 and west show
            // as 5° 03' 07" W.
            lblLongitude.Text = lSettings.LongitudeDegs + "° " + lSettings.LongitudeMins.ToString("00") + "' " + lSettings.LongitudeSecs.ToString("00") + "\" " + (lSettings.LongitudeEast ? "E" : "W");
            lblGMST.Text = convertDatesTimes.ConvertHourAngleToHMS(lGMST);
            lblLMST.Text = convertDatesTimes.ConvertHourAngleToHMS(lLMST);
            lblApparentGMST.Text = convertDatesTimes.ConvertHourAngleToHMS(lApparentGMST);
            lblApparentLMST.Text = convertDatesTimes.ConvertHourAngleToHMS(lApparentLMST);
        }

        private void mnuLongitude_Click(object sender, EventArgs e)
        {
            try
            {
                // ShowDialog blocks until the dialog closes, and the redraw below then runs
                // whether OK or Cancel closed it.
                My.MyProject.Forms.FrmSetLongitude.ShowDialog(this);
                // The LMST follows a new longitude at once, not at the next tick.
                ShowTimes();
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void mnuNISTTime_Click(object sender, EventArgs e)
        {
            try
            {
                // The daytime service sends one line in the NIST format, then closes the connection.
                using (var lClient = new TcpClient(My_Project.Settings.Default.NISTServer, My_Project.Settings.Default.NISTPort))
                {
                    // A server that connects but never closes makes the read throw after 10
                    // seconds rather than block the UI thread.
                    lClient.ReceiveTimeout = 10000;
                    using (var lReader = new StreamReader(lClient.GetStream()))
                    {
                        // ReadToEnd waits for the server to close the connection; Trim drops the
                        // surrounding line breaks.
                        My.MyProject.Forms.frmNISTRawDataReturn.txtNISTResponseRaw.Text = lReader.ReadToEnd().Trim();
                    }
                }
                // Show is modeless, so the clock keeps ticking; a later click refills the same
                // form unless it was closed and disposed.
                My.MyProject.Forms.frmNISTRawDataReturn.Show();
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void mnuAbout_Click(object sender, EventArgs e)
        {
            try
            {
                My.MyProject.Forms.FrmAbout.ShowDialog(this);
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }
    }
}
