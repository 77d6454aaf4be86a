/*
 * Wraps the kernel32 RegisterApplicationRestart call so a command line can be registered for
 * restart; IsRestartMessage returns false for any message.
 */
using Microsoft.VisualBasic;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace SysaNor.RestartManager
{
    public class Global
    {
        private const int WM_QUERYENDSESSION = 0x11;
        private const int ENDSESSION_CLOSEAPP = 0x1;
        [DllImport("kernel32.dll", CharSet = CharSet.Auto)]
        private static extern uint RegisterApplicationRestart(string pszCommandline, int dwFlags);

        public static bool IsRestartMessage(Message msg)
        {
            return default;
        }

        public static void RegisterApplicationForRestart(string restartCommandLine)
        {
            // Passes 0 as flags; the returned status is not handed back to the caller.
            RegisterApplicationRestart(restartCommandLine, 0);
        }
    }
}
