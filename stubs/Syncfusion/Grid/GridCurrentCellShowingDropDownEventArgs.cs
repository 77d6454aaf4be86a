// Stand-in for Syncfusion.Windows.Forms.Grid.GridCurrentCellShowingDropDownEventArgs
// (Syncfusion.Grid): raised before the current cell's drop-down opens; Cancel keeps it closed and
// Size is the drop-down's size.
using System.ComponentModel;
using System.Drawing;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCurrentCellShowingDropDownEventArgs : CancelEventArgs
    {
        public GridCurrentCellShowingDropDownEventArgs(Size size) { Size = size; }
        public Size Size { get; set; }
    }
}
