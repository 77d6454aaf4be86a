// Stand-in for the style options of a Syncfusion data-bound grid (Syncfusion grid, not served):
// looks only, stored.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDataBoundGridStyleOptions
    {
        public bool ExcelLikeCurrentCell { get; set; }
        public bool ExcelLikeSelectionFrame { get; set; }
        public HelpDisplayMode HelpDisplayMode { get; set; }
    }
}
