// Stand-in for Syncfusion.Windows.Forms.Grid.GridDrawCellEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDrawCellEventArgs : GridCellEventArgs
    {
        public GridDrawCellEventArgs(Graphics graphics, int rowIndex, int colIndex, Rectangle bounds, GridStyleInfo style) : base(rowIndex, colIndex) { Graphics = graphics; Bounds = bounds; Style = style; }
        public Graphics Graphics { get; private set; }
        public Rectangle Bounds { get; private set; }
        public GridStyleInfo Style { get; private set; }
    }
}
