// Stand-in for Syncfusion.Windows.Forms.Grid.GridResizeCellsBehavior (Syncfusion Essential Grid):
// how the user may resize columns (stored).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridResizeCellsBehavior { None, ResizeSingle, ResizeAll }
}
