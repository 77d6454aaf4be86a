// Stand-in for the cell merging mode of Syncfusion grids (Syncfusion.Grid): which neighbouring
// cells show merged.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum MergeCellsMode
    {
        None,
        OnlySameContent
    }
}
