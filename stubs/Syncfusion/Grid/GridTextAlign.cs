// Stand-in for Syncfusion.Windows.Forms.Grid.GridTextAlign (Syncfusion Essential Grid is not
// served): horizontal placement of a cell's text, the same values as GridHorizontalAlignment.
namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridTextAlign { General, Left, Center, Right, LeftCenter = Left }
}
