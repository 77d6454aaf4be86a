// Stand-in for Syncfusion.Windows.Forms.Grid.GridControlModel (Syncfusion Essential Grid is not
// served): the model (cells, rows, columns) of a GridControl; GridModel holds all of it.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridControlModel : GridModel
    {
    }
}
