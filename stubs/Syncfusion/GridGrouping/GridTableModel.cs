// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridTableModel (Syncfusion Grouping): the
// model of a grouping grid's table: its cell models by name ("CaptionText"...), options and
// ReadOnly (applied to the grid).
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid.Grouping
{
    public class GridTableModel : GridModel
    {
        private readonly GridGroupingControl grid;

        public GridTableModel(GridGroupingControl grid)
        {
            this.grid = grid;
            CellModels.Add("CaptionText", new GridTableControlCellModel(this));
        }

        public Dictionary<string, GridCellModelBase> CellModels { get; } = new Dictionary<string, GridCellModelBase>();
        public bool ReadOnly { get { return grid.ReadOnly; } set { grid.ReadOnly = value; } }
    }
}
