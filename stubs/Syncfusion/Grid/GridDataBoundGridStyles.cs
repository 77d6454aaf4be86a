// Stand-in for the named base styles of a Syncfusion data-bound grid (Syncfusion grid, not
// served).
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDataBoundGridStyles
    {
        public GridDataBoundGridStyles() { Col = new GridDataBoundGridColumnStyle(); }

        public GridDataBoundGridColumnStyle Col { get; private set; }
    }
}
