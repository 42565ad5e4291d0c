/*
 * Drives frmTimer through its masked text box and buttons: counting down and up, stopping, and
 * resetting to zero or to the saved start value. It also checks that bad input is refused with a
 * message box that UI.CloseNextMessageBox reads and closes.
 */
using SeltaLix.My_Project;
using SeltaLix.PL;
using System;
using System.Windows.Forms;
using Xunit;

namespace SeltaLix.Tests
{
    public class TimerTests
    {
        [Fact]
        public void TimerCountsDownAndUpStopsAndResets()
        {
            using (var lTimer = new frmTimer())
            {
                lTimer.Show();
                var lText = UI.Find<MaskedTextBox>(lTimer, "txtTimer");
                var lStart = UI.Find<Button>(lTimer, "btnStartTimer");
                lText.Text = "00:00:05";

                lStart.PerformClick();
                Assert.Equal("Stop", lStart.Text);
                Assert.True(UI.PumpUntil(() => lText.Text == "00:00:04"));
                // Switched while running, so the next tick goes from 00:00:04 up to 00:00:05
                // without a restart.
                UI.Find<RadioButton>(lTimer, "rbCountUp").Checked = true;
                Assert.True(UI.PumpUntil(() => lText.Text == "00:00:05"));

                lStart.PerformClick();
                Assert.Equal("Start", lStart.Text);
                // The timer is stopped, so PumpUntil must time out after 1.5 s with the text
                // unchanged.
                Assert.False(UI.PumpUntil(() => lText.Text != "00:00:05", 1.5));

                // Counting up resets to zero, counting down to the saved start value.
                UI.Find<Button>(lTimer, "btnReset").PerformClick();
                Assert.Equal("00:00:00", lText.Text);
                // Reload drops unsaved in-memory settings, so the 00:00:05 seen after the reset
                // below must come from a stored value.
                Settings.Default.Reload();
                UI.Find<RadioButton>(lTimer, "rbCountDown").Checked = true;
                UI.Find<Button>(lTimer, "btnReset").PerformClick();
                Assert.Equal("00:00:05", lText.Text);

                // Reset while running: the count goes on from the reset value.
                lStart.PerformClick();
                Assert.True(UI.PumpUntil(() => lText.Text == "00:00:04"));
                UI.Find<Button>(lTimer, "btnReset").PerformClick();
                Assert.True(UI.PumpUntil(() => lText.Text != "00:00:05"));
                // The reset at 4 put the count back to 5, and the next tick gave 4 again.
                Assert.Equal("00:00:04", lText.Text);
            }
        }

        [Fact]
        public void TimerRefusesAnIncompleteOrInvalidTimeWithAMessage()
        {
            using (var lTimer = new frmTimer())
            {
                lTimer.Show();
                var lText = UI.Find<MaskedTextBox>(lTimer, "txtTimer");
                var lStart = UI.Find<Button>(lTimer, "btnStartTimer");

                lText.Text = "12:3";
                // Set up before the click because the message box is modal. Index 1 holds its text
                // and index 0 its caption.
                string[] lMessage = UI.CloseNextMessageBox();
                lStart.PerformClick();
                Assert.StartsWith("Enter a time in the format hh:mm:ss", lMessage[1]);

                // Complete but out of range: 75 minutes.
                lText.Text = "00:75:00";
                lMessage = UI.CloseNextMessageBox();
                lStart.PerformClick();
                Assert.StartsWith("Invalid time - ", lMessage[1]);
                // Neither refusal started the timer.
                Assert.Equal("Start", lStart.Text);
            }
        }
    }
}
