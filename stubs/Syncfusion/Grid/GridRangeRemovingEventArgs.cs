// Stand-in for Syncfusion.Windows.Forms.Grid.GridRangeRemovingEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRangeRemovingEventArgs : EventArgs
    {
        public GridRangeRemovingEventArgs(int from, int to) { From = from; To = to; }
        public int From { get; private set; }
        public int To { get; private set; }
        public bool Cancel { get; set; }
    }
}
