/*
 * Runs a small stopwatch and countdown window whose button caption doubles as its running state.
 * The last started time is kept in user settings: it fills the box on load, is saved again on each
 * valid start, and is restored by Reset when counting down. StartTimer parses the masked hh:mm:ss
 * text into TimerTime, and each one-second tick of timer1 moves TimerTime one second up or down
 * and writes it back to the box.
 */
using System;
using System.Windows.Forms;
using VALRILINLibrary;
using SeltaLix.My;

namespace SeltaLix.PL
{
    public partial class frmTimer : Form
    {

        /// <summary>
        /// Current displayed time; TimeOnly arithmetic wraps at midnight, so counting down from
        /// 00:00:00 gives 23:59:59.
        /// </summary>
        private TimeOnly TimerTime;

        public frmTimer()
        {
            InitializeComponent();
        }

        private void frmTimer_Load(object sender, EventArgs e)
        {
            try
            {
                txtTimer.Mask = "00:00:00";
                // Formats each part with two digits so the text fits the 00:00:00 mask, e.g. a
                // 10-minute span shows as 00:10:00.
                txtTimer.Text = My_Project.Settings.Default.LastTimerTimeEntered.Hours.ToString("00") + ":" + My_Project.Settings.Default.LastTimerTimeEntered.Minutes.ToString("00") + ":" + My_Project.Settings.Default.LastTimerTimeEntered.Seconds.ToString("00");
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void btnStartTimer_Click(object sender, EventArgs e)
        {
            try
            {
                // The caption is the only record of whether the timer runs, so StartTimer and
                // StopTimer must keep it in step.
                if (btnStartTimer.Text == "Start")
                {
                    StartTimer();
                }
                else
                {
                    StopTimer();
                }
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void StartTimer()
        {
            try
            {
                // A complete hh:mm:ss entry is exactly 8 characters; anything else is rejected
                // before parsing.
                if (txtTimer.Text.Length != 8)
                {
                    ValrilinMsg.MsgOK("Enter a time in the format hh:mm:ss (e.g. 00:10:00 for 10 minutes)");
                    return;
                }

                var parts = txtTimer.Text.Split(":");
                var hours = Convert.ToInt32(parts[0]);
                var mins = Convert.ToInt32(parts[1]);
                var secs = Convert.ToInt32(parts[2]);
                // TimeOnly throws for hours above 23 or minutes or seconds above 59; the catch
                // below reports that as an invalid time.
                TimerTime = new TimeOnly(hours, mins, secs);
                // Saved before starting so Reset and the next load restore the value just entered.
                My_Project.Settings.Default.LastTimerTimeEntered = TimerTime.ToTimeSpan();
                My_Project.Settings.Default.Save();
                timer1.Enabled = true;
                timer1.Start();
                btnStartTimer.Text = "Stop";
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgOK("Invalid time - " + ex.Message); 

            }
        }

        private void StopTimer()
        {
            try
            {
                timer1.Stop();
                timer1.Enabled = false;
                btnStartTimer.Text = "Start";
            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void timer1_Tick(object sender, EventArgs e)
        {
            try
            {
                // The radio buttons are read on every tick, so switching them while running
                // reverses the count at once.
                var CountDirection = (rbCountDown.Checked == true) ? -1 : 1;
                TimerTime = TimerTime.Add(TimeSpan.FromSeconds(CountDirection));
                txtTimer.Text = TimerTime.Hour.ToString("00") + ":" + TimerTime.Minute.ToString("00") + ":" + TimerTime.Second.ToString("00");
            }
            catch (Exception ex)
            {
                // Stopping first keeps one failure from raising a new message every second.
                timer1.Stop();
                timer1.Enabled = false;
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }

        private void btnReset_Click(object sender, EventArgs e)
        {
            try
            {
                // Reset leaves the timer running if it was; it only moves TimerTime and the
                // display.
                if (rbCountDown.Checked)
                {
                    txtTimer.Text = My_Project.Settings.Default.LastTimerTimeEntered.Hours.ToString("00") + ":" + My_Project.Settings.Default.LastTimerTimeEntered.Minutes.ToString("00") + ":" + My_Project.Settings.Default.LastTimerTimeEntered.Seconds.ToString("00");
                    TimerTime = TimeOnly.FromTimeSpan(My_Project.Settings.Default.LastTimerTimeEntered);
                }
                else
                {
                    txtTimer.Text = "00:00:00";
                    TimerTime = TimeOnly.MinValue;
                }

            }
            catch (Exception ex)
            {
                ValrilinMsg.MsgFatal(ex.Message, System.Reflection.MethodInfo.GetCurrentMethod().Name);
            }
        }
    }
}
