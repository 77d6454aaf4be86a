using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>A report grid's table as a whole (ThemedGrid.Table): the range all its cells cover.</summary>
    public class GridTable
    {
        private readonly GridControlBase grid;

        public GridTable(GridControlBase grid) { this.grid = grid; }

        /// <summary>Every cell of the grid, headers included.</summary>
        public GridRangeInfo CoveredRange { get { return GridRangeInfo.Cells(0, 0, grid.RowCount, grid.ColCount); } }
    }
}
