// Stand-in for Syncfusion.Windows.Forms.Grid.GridSelectionFlags (Syncfusion Essential Grid is not
// served): what the user may select in a grid (stored only).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridSelectionFlags { None = 0, Row = 1, Column = 2, Table = 4, Cell = 8, Multiple = 16, Shift = 32, Keyboard = 64, AlphaBlend = 128, Any = 255 }
}
