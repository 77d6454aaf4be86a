// Stand-in for Syncfusion.Windows.Forms.Grid.GridSaveCellInfoEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    /// <summary>Raised when edited text is saved into a cell; Style holds what is saved, and the
    /// grid stores it unless Handled is set; Cancel keeps the cell in edit.</summary>
    public class GridSaveCellInfoEventArgs : GridCellEventArgs
    {
        public GridSaveCellInfoEventArgs(int rowIndex, int colIndex, GridStyleInfo style) : base(rowIndex, colIndex) { Style = style; }
        public GridStyleInfo Style { get; private set; }
    }
}
