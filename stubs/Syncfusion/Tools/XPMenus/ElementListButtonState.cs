// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.ElementListButtonState (Syncfusion.Tools):
// whether a bar item shows its element-list button.
namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public enum ElementListButtonState
    {
        Default,
        Enable,
        Disable
    }
}
