// Stand-in for Syncfusion.Windows.Forms.Grid.GridQueryCanOleDragRangeEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridQueryCanOleDragRangeEventArgs : EventArgs
    {
        public GridQueryCanOleDragRangeEventArgs(GridRangeInfo range) { Range = range; }
        public GridRangeInfo Range { get; private set; }
        public bool Cancel { get; set; }
    }
}
