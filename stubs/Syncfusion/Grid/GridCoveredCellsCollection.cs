// Stand-in for Syncfusion's covered-ranges collection of a grid (Syncfusion Essential Grid is not
// served): the covered cell blocks; [r, c] gives the block holding a cell (or the cell alone).
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCoveredCellsCollection : List<GridCoveredCellsInfo>
    {
        private readonly GridModel model;
        public GridCoveredCellsCollection(GridModel model) { this.model = model; }

        public new void Add(GridCoveredCellsInfo info) { info.StyleInfo = model[info.Range.Top, info.Range.Left]; base.Add(info); }

        public GridCoveredCellsInfo this[int row, int col]
        {
            get
            {
                foreach (GridCoveredCellsInfo i in this) if (i.Range.Contains(row, col)) return i;
                GridCoveredCellsInfo one = new GridCoveredCellsInfo(row, col, row, col);
                one.StyleInfo = model[row, col];
                return one;
            }
        }
    }
}
