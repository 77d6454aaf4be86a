// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellPushButtonClickEventArgs (Syncfusion.Grid):
// the cell whose push button was clicked.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridCellPushButtonClickEventArgs : GridCellEventArgs
    {
        public GridCellPushButtonClickEventArgs(int rowIndex, int colIndex) : base(rowIndex, colIndex) { }

        /// <summary>The clicked cell's arguments (these).</summary>
        public GridCellPushButtonClickEventArgs Inner { get { return this; } }
    }
}
