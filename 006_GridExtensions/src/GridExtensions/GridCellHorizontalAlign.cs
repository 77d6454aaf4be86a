/*
 * Maps eCellJustify values to and from a BaseGrid cell's horizontal alignment through a
 * row-and-column indexer, and reads back only the three middle values.
 */
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>Text alignment by cell: CellHorizontalAlign(row, col) = eCellJustify.X.</summary>
    public class GridCellHorizontalAlign
    {
        private readonly BaseGrid grid;
        internal GridCellHorizontalAlign(BaseGrid grid) { this.grid = grid; }

        public eCellJustify this[int rowIndex, int colIndex]
        {
            get
            {
                GridHorizontalAlignment a = grid[rowIndex, colIndex].HorizontalAlignment;
                return a == GridHorizontalAlignment.Right ? eCellJustify.MiddleRight : a == GridHorizontalAlignment.Center ? eCellJustify.MiddleCenter : eCellJustify.MiddleLeft;
            }
            set
            {
                // Any value other than MiddleRight or MiddleCenter becomes left, and vertical
                // alignment is always forced to middle, so the getter returns only MiddleLeft,
                // MiddleCenter or MiddleRight.
                grid[rowIndex, colIndex].HorizontalAlignment = value == eCellJustify.MiddleRight ? GridHorizontalAlignment.Right : value == eCellJustify.MiddleCenter ? GridHorizontalAlignment.Center : GridHorizontalAlignment.Left;
                grid[rowIndex, colIndex].VerticalAlignment = GridVerticalAlignment.Middle;
            }
        }
    }
}
