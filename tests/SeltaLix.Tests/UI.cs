using System;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;

namespace SeltaLix.Tests
{
    /// <summary>
    /// Drives the forms as a user would, under Xvfb.
    /// </summary>
    internal static class UI
    {
        public static T Find<T>(Control pParent, string pName) where T : Control
        {
            return (T)pParent.Controls.Find(pName, true)[0];
        }

        /// <summary>
        /// Pumps messages until the condition holds or the time is up; returns the condition.
        /// </summary>
        public static bool PumpUntil(Func<bool> pCondition, double pSeconds = 5)
        {
            DateTime lEnd = DateTime.UtcNow.AddSeconds(pSeconds);
            while (!pCondition() && DateTime.UtcNow < lEnd)
            {
                Application.DoEvents();
                Thread.Sleep(20);
            }
            return pCondition();
        }

        /// <summary>
        /// Runs the action on the next modal form that matches, from a timer that ticks in its modal loop.
        /// </summary>
        public static void WhenShown(Func<Form, bool> pMatch, Action<Form> pAction)
        {
            var lTimer = new System.Windows.Forms.Timer { Interval = 100 };
            lTimer.Tick += (s, e) =>
            {
                Form lForm = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible && pMatch(f));
                if (lForm != null)
                {
                    lTimer.Dispose();
                    pAction(lForm);
                }
            };
            lTimer.Start();
        }

        /// <summary>
        /// Closes the next MessageBox; the array is then filled with its caption and its text
        /// (Mono's MessageBoxForm keeps the text in msgbox_text).
        /// </summary>
        public static string[] CloseNextMessageBox()
        {
            var lSeen = new string[2];
            WhenShown(f => f.GetType().Name == "MessageBoxForm", f =>
            {
                lSeen[0] = f.Text;
                lSeen[1] = (string)f.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(f);
                f.Close();
            });
            return lSeen;
        }
    }
}
