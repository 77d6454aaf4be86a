using System.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>
    /// One column of the grid seen through GridFacade.Col: its width, heading (row 0), whether it
    /// shows, its column type and the control its cells are edited in.
    /// </summary>
    public class GridColumnFacade
    {
        private readonly BaseGrid grid;
        private readonly int col;

        internal GridColumnFacade(BaseGrid grid, int col) { this.grid = grid; this.col = col; }

        public int ColWidth { get { return grid.ColWidths[col]; } set { grid.ColWidths[col] = value; } }

        public string Heading { get { return grid[0, col].Text; } set { grid[0, col].Text = value; } }

        public bool Visible { get { return !grid.Cols.IsHidden(col); } set { grid.Cols[col].Hidden = !value; } }

        /// <summary>The kind of data the column holds (the caller's column type); kept as given.</summary>
        public int ColumnType { get; set; }

        /// <summary>The control the cell of a row is edited in: the grid itself.</summary>
        public Control RowData(int rowIndex) { return grid; }
    }
}
