// Stand-in for Syncfusion.Windows.Forms.Grid.GroupExpandState (Syncfusion grid, not served).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GroupExpandState { Expand, Contract }
}
