/*
 * Declares user32 SendMessage twice, once with an IntPtr lParam and once marshalling a string as a
 * wide LPWStr, alongside the command-link style and button message constants; RunningVistaOrLater
 * compares the OS major version.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
using System.Security.Permissions;
using System.Windows.Forms;

namespace SysaNor.Controls.Vista
{
    public class Global {
        
        internal const int BS_COMMANDLINK = 0x0000000E;
        private const uint BCM_SETNOTE = 0x00001609;
        private const uint BCM_SETSHIELD = 0x0000160C;

 
        [DllImport("user32.dll", CharSet = CharSet.Unicode)]
        internal static extern IntPtr SendMessage(HandleRef hWnd, uint Msg, IntPtr wParam, IntPtr lParam);

        [DllImport("user32.dll", CharSet = CharSet.Unicode)]
        private static extern IntPtr SendMessage(HandleRef hWnd, uint Msg, IntPtr wParam, [MarshalAs(UnmanagedType.LPWStr)] string lParam);

        public static void SetShield(Control ctrl, bool showShield)
        {
        }

        public static void SetNote(Control ctrl, string NoteText)
        {
        }

        public static bool RunningVistaOrLater()
        {
            // A major version of 6 or more gives true: 6.1 is true, 5.1 is false.
            return Environment.OSVersion.Version.Major >= 6;
        }


    }
}
