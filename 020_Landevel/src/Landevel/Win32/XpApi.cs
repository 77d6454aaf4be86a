using System;
using System.Runtime.InteropServices;

namespace Landevel.Win32
{
    /// <summary>
    /// The user32 calls the Xp* controls use to paint their non-client border.
    /// </summary>
    public static class XpApi
    {
        [DllImport("user32.dll")]
        public static extern IntPtr GetWindowDC(IntPtr hWnd);

        [DllImport("user32.dll")]
        public static extern int ReleaseDC(IntPtr hWnd, IntPtr hDC);
    }
}
