// Stand-in for the cell merging choice of Syncfusion grids (Syncfusion.Grid): whether equal
// neighbouring cells are shown merged.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridCellMergingMode
    {
        None,
        OnDemandCalculation,
        Always
    }
}
