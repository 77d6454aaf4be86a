// Stand-in for Syncfusion.Windows.Forms.Tools.TabForwardButtonState (Syncfusion.Tools): whether the forward navigation button shows.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum TabForwardButtonState
    {
        Default, Hidden, Disabled
    }
}
