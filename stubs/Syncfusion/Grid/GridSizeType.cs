// Stand-in for Syncfusion.Windows.Forms.Grid.GridSizeType (Syncfusion Essential Grid): the unit of row heights.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridSizeType { Pixels, Points }
}
