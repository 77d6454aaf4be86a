// Stand-in for the automatic row numbering choice of Syncfusion grids (Syncfusion.Grid).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridAutoNumberDirection
    {
        None,
        Row,
        Column
    }
}
