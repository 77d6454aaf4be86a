// Stand-in for Syncfusion's collapsing state of a grid (Syncfusion Essential Grid is not served):
// no rows or columns are ever collapsed in this stand-in.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridVisibility { Visible, Hidden }

    public class CollapsingStateStyleInfo
    {
        public bool ApplyCollapsible(GridRangeInfo range, GridVisibility visibility) { return false; }
        public GridVisibility GetCollapsibleState(int row, int col) { return GridVisibility.Visible; }
        public bool GetCollapsedState(int row, int col) { return false; }
    }
}
