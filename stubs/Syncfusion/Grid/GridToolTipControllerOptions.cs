// Stand-in for Syncfusion.Windows.Forms.Grid.GridToolTipControllerOptions (Syncfusion Essential
// Grid is not served): when a grid shows cell tooltips.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridToolTipControllerOptions { None, HoverCellsOnly }
}
