// Stand-in for Syncfusion.Windows.Forms.Grid.GridCoveredCellsInfo (Syncfusion Essential Grid is not
// served): a block of cells shown as one; StyleInfo is the style of its top-left cell.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCoveredCellsInfo
    {
        public GridCoveredCellsInfo(int top, int left, int bottom, int right) { Range = GridRangeInfo.Cells(top, left, bottom, right); }
        public GridRangeInfo Range { get; private set; }
        public GridStyleInfo StyleInfo { get; internal set; }
    }
}
