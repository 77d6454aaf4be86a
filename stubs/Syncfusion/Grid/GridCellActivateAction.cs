// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellActivateAction (Syncfusion Essential Grid is
// not served): what activates a cell for editing.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridCellActivateAction { None, SetCurrent, ClickOnCell, DblClickOnCell, PositionCaret }
}
