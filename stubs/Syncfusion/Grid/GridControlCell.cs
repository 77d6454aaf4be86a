// Stand-in for a cell object of the older Syncfusion grid (Syncfusion.Grid; Syncfusion Essential
// Grid is not served): a fresh cell style a screen assigns into a grid cell.
namespace Syncfusion.Grid
{
    public class GridControlCell : Syncfusion.Windows.Forms.Grid.GridStyleInfo { }
}
