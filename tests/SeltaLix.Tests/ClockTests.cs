/*
 * Checks that the main window shows the stored longitude and local sidereal times that match
 * CalcSiderialTime for the UTC date and time it displays. It also checks that the longitude dialog
 * saves only on OK, and that the about box shows the assembly's title and version. The tests share
 * Settings.Default and open real forms, so the assembly attribute runs them one at a time. Modal
 * dialogs are answered by UI.WhenShown callbacks set up before the click that opens them.
 */
using System;
using System.Globalization;
using System.Reflection;
using System.Windows.Forms;
using SeltaLix.My_Project;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace SeltaLix.Tests
{
    public class ClockTests
    {
        /// <summary>
        /// Changes the settings in memory only, since nothing here saves them, so a later Reload
        /// brings back the stored values.
        /// </summary>
        private static void SetLongitude(int pDegs, int pMins, int pSecs, bool pEast)
        {
            Settings.Default.LongitudeDegs = pDegs;
            Settings.Default.LongitudeMins = pMins;
            Settings.Default.LongitudeSecs = pSecs;
            Settings.Default.LongitudeEast = pEast;
        }

        /// <summary>
        /// The LMST shown is the one CalcSiderialTime gives for the UTC date and time shown.
        /// </summary>
        private static void AssertLMST(frmMain pMain, double pLong)
        {
            double lGMST = 0, lLMST = 0, lApparentGMST = 0, lApparentLMST = 0;
            DateTime lDate = DateTime.ParseExact(UI.Find<Label>(pMain, "lblUTCDate").Text, "yyyy-MM-dd", CultureInfo.InvariantCulture);
            // The time label's text goes to CalcSiderialTime unchanged. Only the date is parsed,
            // with the invariant culture so the yyyy-MM-dd pattern does not depend on the
            // machine's locale.
            siderialtime.CalcSiderialTime(lDate, UI.Find<Label>(pMain, "lblUTCTime").Text, pLong, ref lGMST, ref lLMST, ref lApparentGMST, ref lApparentLMST);
            Assert.Equal(convertDatesTimes.ConvertHourAngleToHMS(lLMST), UI.Find<Label>(pMain, "lblLMST").Text);
            Assert.Equal(convertDatesTimes.ConvertHourAngleToHMS(lApparentLMST), UI.Find<Label>(pMain, "lblApparentLMST").Text);
        }

        [Fact]
        public void MainWindowShowsTheLMSTForTheLongitudeInTheSettingsAndTicks()
        {
            // 75° 30' west is shown with a W and becomes -75.5 degrees for the calculation,
            // because west is negative.
            SetLongitude(75, 30, 0, false);
            using (var lMain = new frmMain())
            {
                lMain.Show();
                Assert.Equal("75° 30' 00\" W", UI.Find<Label>(lMain, "lblLongitude").Text);
                AssertLMST(lMain, -75.5);

                string lTime = UI.Find<Label>(lMain, "lblUTCTime").Text;
                // Waits for the clock to tick so the second LMST check runs against a new time,
                // which shows the labels are recomputed on each tick.
                Assert.True(UI.PumpUntil(() => UI.Find<Label>(lMain, "lblUTCTime").Text != lTime));
                AssertLMST(lMain, -75.5);
            }
        }

        [Fact]
        public void LongitudeDialogCancelKeepsAndOKSavesAndTheLMSTFollows()
        {
            SetLongitude(0, 30, 0, false);
            using (var lMain = new frmMain())
            {
                lMain.Show();
                ToolStripItem lMenu = UI.Find<MenuStrip>(lMain, "menuStrip1").Items["mnuLongitude"];
                decimal lShownDegs = -1;

                // Set up before the click because PerformClick opens the dialog modally and
                // returns only when it closes, and the WhenShown timer ticks inside that modal
                // loop.
                UI.WhenShown(f => f is FrmSetLongitude, f =>
                {
                    UI.Find<NumericUpDown>(f, "nudDegs").Value = 90;
                    UI.Find<Button>(f, "btnCancel").PerformClick();
                });
                lMenu.PerformClick();
                // Cancel left the stored degrees at the 0 set above, even though 90 was typed.
                Assert.Equal(0, Settings.Default.LongitudeDegs);

                UI.WhenShown(f => f is FrmSetLongitude, f =>
                {
                    lShownDegs = UI.Find<NumericUpDown>(f, "nudDegs").Value;
                    UI.Find<NumericUpDown>(f, "nudDegs").Value = 10;
                    UI.Find<NumericUpDown>(f, "nudMins").Value = 20;
                    UI.Find<NumericUpDown>(f, "nudSecs").Value = 30;
                    UI.Find<RadioButton>(f, "rbEast").Checked = true;
                    UI.Find<Button>(f, "btnOK").PerformClick();
                });
                lMenu.PerformClick();

                // The dialog opened on the saved value, not the cancelled one.
                Assert.Equal(0, lShownDegs);
                Assert.Equal("10° 20' 30\" E", UI.Find<Label>(lMain, "lblLongitude").Text);
                // Worked value: 10 + 20/60 + 30/3600 ≈ 10.3417 degrees, positive because rbEast
                // was checked.
                AssertLMST(lMain, 10 + 20 / 60.0 + 30 / 3600.0);

                SetLongitude(0, 0, 0, false);
                // SetLongitude only changed memory, so Reload returns whatever OK persisted, and
                // the check shows that 10, 20, 30 and east were saved.
                Settings.Default.Reload();
                Assert.Equal(new object[] { 10, 20, 30, true }, new object[] { Settings.Default.LongitudeDegs, Settings.Default.LongitudeMins, Settings.Default.LongitudeSecs, Settings.Default.LongitudeEast });
            }
        }

        [Fact]
        public void AboutBoxShowsTitleAndVersion()
        {
            using (var lAbout = new FrmAbout())
            {
                lAbout.Show();
                Assembly lAssembly = typeof(FrmAbout).Assembly;
                Assert.Equal(lAssembly.GetCustomAttribute<AssemblyTitleAttribute>().Title, UI.Find<Label>(lAbout, "lblTitle").Text);
                Assert.Equal("Version " + lAssembly.GetName().Version, UI.Find<Label>(lAbout, "lblVersion").Text);
            }
        }
    }
}
