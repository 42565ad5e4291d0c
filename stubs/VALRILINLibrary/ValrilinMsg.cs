// Stand-in for VALRILINLibrary, the message library of the program's maker, which no registry serves.
// It holds only the two members the forms call: each shows its message in a MessageBox.
using System.Windows.Forms;

namespace VALRILINLibrary
{
    public static class ValrilinMsg
    {
        public static void MsgOK(string pMessage)
        {
            MessageBox.Show(pMessage);
        }

        /// <summary>
        /// Shows an error; the caption names the method where it happened.
        /// </summary>
        public static void MsgFatal(string pMessage, string pMethodName)
        {
            MessageBox.Show(pMessage, "Error in " + pMethodName, MessageBoxButtons.OK, MessageBoxIcon.Error);
        }
    }
}
