// Stand-in for Syncfusion.Windows.Forms.Grid.GridTextBoxCellModel (Syncfusion Essential Grid is
// not served): the text box cell type.
using System;

namespace Syncfusion.Windows.Forms.Grid
{
    [Serializable]
    public class GridTextBoxCellModel : GridCellModelBase
    {
        public GridTextBoxCellModel(GridModel grid) : base(grid) { }
        public override GridCellRendererBase CreateRenderer(GridControlBase control) { return new GridTextBoxCellRenderer(control, this); }
    }
}
