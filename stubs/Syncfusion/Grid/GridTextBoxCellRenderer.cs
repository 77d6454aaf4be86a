// Stand-in for Syncfusion.Windows.Forms.Grid.GridTextBoxCellRenderer (Syncfusion Essential Grid is
// not served): edits a cell in a text box.
using System;

namespace Syncfusion.Windows.Forms.Grid
{
    [Serializable]
    public class GridTextBoxCellRenderer : GridCellRendererBase
    {
        public GridTextBoxCellRenderer(GridControlBase grid, GridCellModelBase cellModel) : base(grid, cellModel) { }
    }
}
