// Stand-in for the mouse button a Syncfusion grid reports for a cell click (Syncfusion Essential
// Grid is not served): which button was pressed.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum ClickType { None, Left, Right, Middle }
}
