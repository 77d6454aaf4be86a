// Stand-in for Syncfusion.Windows.Forms.Tools.TabLayoutStyle (Syncfusion.Tools): how tabs that do not fit are laid out.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum TabLayoutStyle
    {
        Scroll, Stack
    }
}
