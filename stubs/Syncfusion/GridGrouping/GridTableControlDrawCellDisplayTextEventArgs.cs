// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlDrawCellDisplayTextEventArgs
// (Syncfusion Grouping): the cell whose text is drawn and the text to draw.
using System;

namespace Syncfusion.Windows.Forms.Grid.Grouping
{
    public class GridTableControlDrawCellDisplayTextEventArgs : EventArgs
    {
        public GridTableControlDrawCellDisplayTextEventArgs(int rowIndex, int colIndex, string displayText)
        {
            RowIndex = rowIndex; ColIndex = colIndex; DisplayText = displayText;
        }
        public int RowIndex { get; private set; }
        public int ColIndex { get; private set; }
        public string DisplayText { get; set; }
    }
}
