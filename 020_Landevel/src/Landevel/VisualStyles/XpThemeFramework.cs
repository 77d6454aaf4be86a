using System;
using System.Windows.Forms;

namespace Landevel.VisualStyles
{
    /// <summary>
    /// Tells the Xp* controls whether the system draws with visual styles, which is when they
    /// paint their own themed borders.
    /// </summary>
    public static class XpThemeFramework
    {
        /// <summary>
        /// True on Windows when the application renders with visual styles; elsewhere the border
        /// painting (which goes through user32) is skipped.
        /// </summary>
        public static bool VisualStylesEnabled
        {
            get { return Environment.OSVersion.Platform == PlatformID.Win32NT && Application.RenderWithVisualStyles; }
        }
    }
}
