// Stand-in for Syncfusion.Windows.Forms.Grid.GridComboBoxCellRenderer (Syncfusion Essential Grid
// is not served): a combo box cell with its drop-down list.
using System;

namespace Syncfusion.Windows.Forms.Grid
{
    [Serializable]
    public class GridCellComboBoxCellRenderer : GridTextBoxCellRenderer
    {
        public GridCellComboBoxCellRenderer(GridControlBase grid, GridCellModelBase cellModel) : base(grid, cellModel) { ComboBoxControl = new GridComboBoxListBoxControl(); }
        public GridComboBoxListBoxControl ComboBoxControl { get; private set; }
    }
}
