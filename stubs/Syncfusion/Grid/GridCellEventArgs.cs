// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCellEventArgs : EventArgs
    {
        public GridCellEventArgs(int rowIndex, int colIndex) { RowIndex = rowIndex; ColIndex = colIndex; }
        public int RowIndex { get; set; }
        public int ColIndex { get; set; }
        public bool Cancel { get; set; }
        public bool Handled { get; set; }
    }
}
