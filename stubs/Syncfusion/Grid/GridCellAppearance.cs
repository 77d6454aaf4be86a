// Stand-in for Syncfusion.Windows.Forms.Grid.GridCellAppearance (Syncfusion Essential Grid is not
// served): how a cell is drawn.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridCellAppearance { Flat, Raised, Sunken, Office2007Button }
}
