// Stand-in for Syncfusion.Windows.Forms.Grid.GridControl (Syncfusion Essential Grid is not
// served): the grid control the screens place on forms; all its work is in GridControlBase.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridControl : GridControlBase
    {
        public GridControl() { }

        /// <summary>The SVG a print grid (the program's GridControlNew) renders its page to; stored.</summary>
        public string ControlText { get; set; } = "";

        /// <summary>Redraws the whole grid.</summary>
        public void InvalidateGrid() { Invalidate(); }
    }
}
