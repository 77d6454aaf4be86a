// Stand-in for Syncfusion.Windows.Forms.Tools.ExpandButtonVisible (Syncfusion.Tools): which
// expand/collapse buttons a panel shows.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum ExpandButtonVisible
    {
        None,
        Expand,
        Collapse,
        All
    }
}
