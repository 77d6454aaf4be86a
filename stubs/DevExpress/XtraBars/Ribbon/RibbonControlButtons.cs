// Stand-in for DevExpress.XtraBars.Ribbon.RibbonControlButtons (DevExpress.XtraBars): the buttons
// a ribbon shows.
using System;

namespace DevExpress.XtraBars.Ribbon
{
    [Flags]
    public enum RibbonControlButtons
    {
        None = 0, ApplicationMenu = 1, Minimize = 2, Maximize = 4, Restore = 8, Close = 16, Help = 32,
        FullScreen = 64, NavigationBack = 128, NavigationForward = 256, Customize = 512
    }
}
