// Stand-in for Syncfusion.Windows.Forms.Grid.GridRangeInsertingEventArgs (Syncfusion.Grid): rows
// or columns about to be inserted (NumberOfRows at InsertAt); Cancel stops it.
using System.ComponentModel;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridRangeInsertingEventArgs : CancelEventArgs
    {
        public GridRangeInsertingEventArgs(int insertAt, int count) { InsertAt = insertAt; Count = count; }
        public int InsertAt { get; private set; }
        public int Count { get; private set; }
    }
}
