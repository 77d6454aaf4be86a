// Stand-in for Syncfusion.Windows.Forms.Grid.GridSelectionFlags (Syncfusion Essential Grid is not
// served): which ranges the user may select in a grid.
namespace Syncfusion.Windows.Forms.Grid
{
    [System.Flags]
    public enum GridSelectionFlags { None = 0, Cell = 1, Row = 2, Column = 4, Table = 8, Multiple = 16, Shift = 32, Keyboard = 64, AlphaBlend = 128, Any = 255 }
}
