// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridTableDescriptor (Syncfusion Essential
// Grid is not served): the column descriptors of a grid.
namespace Syncfusion.Windows.Forms.Grid
{
    public class GridTableDescriptor
    {
        public GridColumnDescriptorCollection Columns { get; } = new GridColumnDescriptorCollection();
    }
}
