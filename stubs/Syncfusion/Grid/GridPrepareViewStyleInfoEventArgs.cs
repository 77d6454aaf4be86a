// Stand-in for Syncfusion.Windows.Forms.Grid.GridPrepareViewStyleInfoEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    /// <summary>Raised before a cell is painted; changes to Style only affect the painting.</summary>
    public class GridPrepareViewStyleInfoEventArgs : GridCellEventArgs
    {
        public GridPrepareViewStyleInfoEventArgs(int rowIndex, int colIndex, GridStyleInfo style) : base(rowIndex, colIndex) { Style = style; }
        public GridStyleInfo Style { get; private set; }
    }
}
