/*
 * Runs the NIST time menu against a daytime server on a loopback port and then with nothing
 * listening, and checks how frmNISTRawDataReturn spells out the fields of a raw line. Each network
 * test takes a free port from a TcpListener bound to port 0 and writes it into the settings before
 * the main window exists. The form is reached through the My.MyProject.Forms default instance,
 * which is cleared first so a form left by an earlier test cannot satisfy the assertions.
 */
using System;
using System.Globalization;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;
using SeltaLix.My_Project;
using Xunit;

namespace SeltaLix.Tests
{
    public class NISTTests
    {
        /// <summary>
        /// Points the settings at a port on this machine. Under Mono, application-scoped settings
        /// come from the entry assembly's .exe.config, which the test host has not got.
        /// </summary>
        private static void PointSettingsAt(TcpListener pListener)
        {
            Settings.Default["NISTServer"] = "127.0.0.1";
            // Binding to port 0 lets the system pick a free port, and LocalEndpoint then holds the
            // real one.
            Settings.Default["NISTPort"] = ((IPEndPoint)pListener.LocalEndpoint).Port;
        }

        private static void ClickNISTTime()
        {
            using (var lMain = new frmMain())
            {
                lMain.Show();
                UI.Find<MenuStrip>(lMain, "menuStrip1").Items["mnuNISTTime"].PerformClick();
            }
        }

        [Fact]
        public void NISTMenuShowsTheStandInsLineAndItsFields()
        {
            var lListener = new TcpListener(IPAddress.Loopback, 0);
            lListener.Start();
            PointSettingsAt(lListener);
            // Runs in the background so a thread still serving cannot keep the test host alive.
            // The SocketException a blocked accept raises once the listener is stopped in finally
            // is swallowed.
            new Thread(() => { try { NISTDaytime.Program.Serve(lListener); } catch (SocketException) { } }) { IsBackground = true }.Start();
            try
            {
                My.MyProject.Forms.frmNISTRawDataReturn = null;
                ClickNISTTime();
                frmNISTRawDataReturn lNIST = My.MyProject.Forms.frmNISTRawDataReturn;

                Assert.True(lNIST.Visible);
                // Expected shape: a five-digit day number, yy-MM-dd, the time, code 00 or 50, two
                // zero flags, 0.0, UTC(NIST) and a star.
                Assert.Matches(@"^\d{5} \d\d-\d\d-\d\d \d\d:\d\d:\d\d (00|50) 0 0 0\.0 UTC\(NIST\) \*$", lNIST.txtNISTResponseRaw.Text);
                DateTime lShown = DateTime.ParseExact(lNIST.txtFormattedNISTDateTime.Text, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
                // The parsed time must lie within 5 seconds before now.
                Assert.InRange((DateTime.UtcNow - lShown).TotalSeconds, 0, 5);
                // The day-number box must hold the count of days from the fixed epoch built here
                // to the shown date.
                Assert.Equal((lShown.Date - new DateTime(1858, 11, 17)).Days.ToString(), lNIST.txtFormattedNISTJD.Text);
                Assert.Contains(lNIST.txtFormattedNISTDS.Text, new[] { "Standard time", "Daylight saving time" });
                Assert.Equal("No", lNIST.txtFormattedNISTLeapSecond.Text);
                Assert.Equal("Yes, healthy", lNIST.txtFormattedNISTServerOK.Text);
                Assert.Equal("0.0", lNIST.txtFormattedNISTNetworkMs.Text);
                Assert.Equal("UTC(NIST)", lNIST.txtFormattedNISTUTCConfirmation.Text);
                lNIST.Close();
            }
            finally
            {
                lListener.Stop();
            }
        }

        [Fact]
        public void NISTMenuWithNothingListeningShowsTheErrorAndLeavesTheBoxesEmpty()
        {
            var lListener = new TcpListener(IPAddress.Loopback, 0);
            lListener.Start();
            PointSettingsAt(lListener);
            // Stopped at once, so the port is known but connecting to it fails.
            lListener.Stop();
            My.MyProject.Forms.frmNISTRawDataReturn = null;
            // Set up before the click because the error MessageBox is modal and would otherwise
            // block the click.
            string[] lMessage = UI.CloseNextMessageBox();
            ClickNISTTime();

            // The caption has the "Error in" form that MsgFatal builds, naming the menu's click
            // handler.
            Assert.Equal("Error in mnuNISTTime_Click", lMessage[0]);
            Assert.False(My.MyProject.Forms.frmNISTRawDataReturn.Visible);
            Assert.Equal("", My.MyProject.Forms.frmNISTRawDataReturn.txtNISTResponseRaw.Text);
            Assert.Equal("", My.MyProject.Forms.frmNISTRawDataReturn.txtFormattedNISTJD.Text);
        }

        [Theory]
        [InlineData("00 0 0", "Standard time", "No", "Yes, healthy")]
        [InlineData("50 1 1", "Daylight saving time", "Yes, a second is added at the end of the month", "May be off by up to 5 s")]
        [InlineData("07 2 2", "Standard time, daylight saving time starts in 7 days", "Yes, a second is dropped at the end of the month", "Off by more than 5 s")]
        [InlineData("57 0 3", "Daylight saving time, standard time starts in 7 days", "No", "Hardware or software failure")]
        [InlineData("99 0 4", "Daylight saving time, standard time starts in 49 days", "No", "Maintenance")]
        public void RawLineFieldsAreSpelledOut(string pTTLH, string pDS, string pLeapSecond, string pServerOK)
        {
            using (var lNIST = new frmNISTRawDataReturn())
            {
                // Setting the raw text alone fills the other boxes, without showing the form. In
                // the second row, 50 gives daylight saving time, the 1 after it gives an added
                // second, the next 1 gives "up to 5 s off", and 50.0 is echoed as the network
                // milliseconds.
                lNIST.txtNISTResponseRaw.Text = "61389 26-12-15 20:31:05 " + pTTLH + " 50.0 UTC(NIST) *";

                Assert.Equal("61389", lNIST.txtFormattedNISTJD.Text);
                Assert.Equal("2026-12-15 20:31:05", lNIST.txtFormattedNISTDateTime.Text);
                Assert.Equal(pDS, lNIST.txtFormattedNISTDS.Text);
                Assert.Equal(pLeapSecond, lNIST.txtFormattedNISTLeapSecond.Text);
                Assert.Equal(pServerOK, lNIST.txtFormattedNISTServerOK.Text);
                Assert.Equal("50.0", lNIST.txtFormattedNISTNetworkMs.Text);
            }
        }
    }
}
