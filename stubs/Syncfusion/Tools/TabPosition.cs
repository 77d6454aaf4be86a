// Stand-in for Syncfusion.Windows.Forms.Tools.TabPosition (Syncfusion.Tools): where the tabs sit.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum TabPosition
    {
        Top, Bottom, Left, Right
    }
}
