// Stand-in for the column base style of a Syncfusion data-bound grid (Syncfusion grid, not
// served): looks only, stored.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDataBoundGridColumnStyle
    {
        public bool CellHorizontalScrollable { get; set; }
    }
}
