// Stand-in for Syncfusion.Windows.Forms.Grid.GridCurrentCellDeactivatedEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCurrentCellDeactivatedEventArgs : GridCellEventArgs
    {
        public GridCurrentCellDeactivatedEventArgs(int rowIndex, int colIndex) : base(rowIndex, colIndex) { }
    }
}
