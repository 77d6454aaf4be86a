using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>The looks of a range of a report grid's cells (MyGridControl.Appearance(range)); setting one sets it on every cell of the range.</summary>
    public class GridRangeStyle
    {
        private readonly GridControlBase grid;
        private readonly GridRangeInfo range;

        public GridRangeStyle(GridControlBase grid, GridRangeInfo range) { this.grid = grid; this.range = range.ExpandRange(grid.RowCount, grid.ColCount); }

        /// <summary>The cell type of the range's cells (the first cell's when read).</summary>
        public string CellType
        {
            get { return grid[range.Top, range.Left].CellType; }
            set { foreach (int r in range.GetRows()) foreach (int c in range.GetCols()) grid[r, c].CellType = value; }
        }
    }
}
