// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellModelBase (Syncfusion Essential Grid is not
// served): a cell type, which makes the renderer that shows and edits its cells.
using System;

namespace Syncfusion.Windows.Forms.Grid
{
    [Serializable]
    public class GridCellModelBase
    {
        public GridCellModelBase(GridModel grid) { Model = grid; }
        /// <summary>The display pattern of the cells of this model (a date pattern for date cells); stored.</summary>
        public string Pattern { get; set; }
        public GridModel Model { get; private set; }
        /// <summary>The cell type a cell given this model takes (the built-in models' TextBox, PushButton).</summary>
        public string CellType { get; set; }
        public virtual GridCellRendererBase CreateRenderer(GridControlBase control) { return new GridCellRendererBase(control, this); }
    }
}
