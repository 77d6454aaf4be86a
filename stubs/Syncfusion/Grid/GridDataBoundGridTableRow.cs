// Stand-in for one data row of a GridDataBoundGrid's Table (Syncfusion Essential Grid is not
// served): Cells(c) is the cell of data column c, from 0.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDataBoundGridTableRow
    {
        private readonly GridDataBoundGrid grid;
        private readonly int row;
        internal GridDataBoundGridTableRow(GridDataBoundGrid grid, int row) { this.grid = grid; this.row = row; }

        public GridStyleInfo Cells(int colIndex) { return grid[row, colIndex + 1]; }
    }
}
