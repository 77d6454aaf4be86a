// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCellClickEventArgs : GridCellEventArgs
    {
        public GridCellClickEventArgs(int rowIndex, int colIndex, MouseEventArgs mouseEventArgs) : base(rowIndex, colIndex) { MouseEventArgs = mouseEventArgs; }
        public GridCellClickEventArgs(int rowIndex, int colIndex) : this(rowIndex, colIndex, null) { }
        public MouseEventArgs MouseEventArgs { get; private set; }
    }
}
