// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridTableControl (Syncfusion Grouping): the
// table part of a grouping grid; its current-cell border is look-only and stored.
namespace Syncfusion.Windows.Forms.Grid.Grouping
{
    public class GridTableControl
    {
        public CurrentCellBorderStyle CurrentCellBorderStyle { get; } = new CurrentCellBorderStyle();
    }
}
