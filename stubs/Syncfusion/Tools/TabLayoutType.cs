// Stand-in for Syncfusion.Windows.Forms.Tools.TabLayoutType (Syncfusion.Tools): how tab widths are sized.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum TabLayoutType
    {
        Fixed, FixedWithNavigationBox, Dynamic
    }
}
