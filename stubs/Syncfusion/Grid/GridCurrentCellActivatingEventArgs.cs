// Stand-in for Syncfusion.Windows.Forms.Grid.GridCurrentCellActivatingEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCurrentCellActivatingEventArgs : GridCellEventArgs
    {
        public GridCurrentCellActivatingEventArgs(int rowIndex, int colIndex) : base(rowIndex, colIndex) { }
    }
}
