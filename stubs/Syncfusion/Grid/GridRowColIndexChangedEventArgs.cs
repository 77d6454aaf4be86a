// Stand-in for Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs (Syncfusion Essential Grid is not served).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRowColIndexChangedEventArgs : EventArgs
    {
        public GridRowColIndexChangedEventArgs() { }
        public GridRowColIndexChangedEventArgs(int oldIndex, int newIndex) { OldIndex = oldIndex; NewIndex = newIndex; }
        /// <summary>From the cell (oldRow, oldCol) to (newRow, newCol); the indexes are the columns.</summary>
        public GridRowColIndexChangedEventArgs(int oldRow, int oldCol, int newRow, int newCol) { OldIndex = oldCol; NewIndex = newCol; }
        public int OldIndex { get; private set; }
        public int NewIndex { get; private set; }
    }
}
