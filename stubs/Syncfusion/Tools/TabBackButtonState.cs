// Stand-in for Syncfusion.Windows.Forms.Tools.TabBackButtonState (Syncfusion.Tools): whether the back navigation button shows.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum TabBackButtonState
    {
        Default, Hidden, Disabled
    }
}
