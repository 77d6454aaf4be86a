// Stand-in for the visual styles object of a Syncfusion grid table (Syncfusion Essential Grid is
// not served): the look of the current cell.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridVisualStyles
    {
        public GridStyleInfo CurrentCell { get; } = new GridStyleInfo();
    }
}
