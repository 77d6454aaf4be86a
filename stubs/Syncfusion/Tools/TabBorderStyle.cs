// Stand-in for Syncfusion.Windows.Forms.Tools.TabBorderStyle (Syncfusion.Tools): the border a TabControlAdv draws.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum TabBorderStyle
    {
        None, Fixed3D, FixedSingle, Word2002
    }
}
