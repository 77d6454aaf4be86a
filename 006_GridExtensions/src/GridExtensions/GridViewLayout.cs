using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>
    /// The cell range a report grid's layout calls work on (MyGridControl.ViewLayout):
    /// SetRange picks it, LastRow/LastCol are the grid's last row and column.
    /// </summary>
    public class GridViewLayout
    {
        private readonly GridControl grid;

        internal GridViewLayout(GridControl grid) { this.grid = grid; }

        /// <summary>The range the last SetRange picked.</summary>
        public GridRangeInfo Range { get; private set; }

        public int LastRow { get { return grid.RowCount; } }
        public int LastCol { get { return grid.ColCount; } }

        /// <summary>Picks the cells (top, left)-(bottom, right).</summary>
        public void SetRange(int top, int left, int bottom, int right)
        {
            Range = GridRangeInfo.Cells(top, left, bottom, right);
        }
    }
}
