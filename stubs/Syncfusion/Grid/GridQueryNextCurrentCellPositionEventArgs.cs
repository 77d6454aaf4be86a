// Stand-in for Syncfusion.Windows.Forms.Grid.GridQueryNextCurrentCellPositionEventArgs (Syncfusion
// Essential Grid is not served): asks where a key moves the current cell; a handler may change
// RowIndex/ColIndex and set Handled.
using System;

namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridNextCellDirection { None, Up, Down, Left, Right, UpOrRight, LeftIfNotCovered }
    public enum GridKeyboardContext { None, Enter, Tab, Arrow }

    public class GridQueryNextCurrentCellPositionEventArgs : GridCellEventArgs
    {
        public GridQueryNextCurrentCellPositionEventArgs(int rowIndex, int colIndex, GridNextCellDirection direction, GridKeyboardContext context)
            : base(rowIndex, colIndex) { Direction = direction; Context = context; }
        public GridNextCellDirection Direction { get; private set; }
        public GridKeyboardContext Context { get; private set; }
    }
}
