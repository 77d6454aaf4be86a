// Stand-in for Syncfusion.Windows.Forms.Grid.GridCurrentCellMovingEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCurrentCellMovingEventArgs : GridCellEventArgs
    {
        public GridCurrentCellMovingEventArgs(int rowIndex, int colIndex) : base(rowIndex, colIndex) { }
    }
}
