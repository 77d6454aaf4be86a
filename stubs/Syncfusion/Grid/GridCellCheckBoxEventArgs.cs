// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellCheckBoxEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCellCheckBoxEventArgs : GridCellEventArgs
    {
        public GridCellCheckBoxEventArgs(int rowIndex, int colIndex, bool value) : base(rowIndex, colIndex) { Value = value; }
        public bool Value { get; private set; }
    }
}
