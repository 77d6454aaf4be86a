// Stand-in for the grouping grid's table (Syncfusion Grouping, not served): its descriptor and
// group drop area.
namespace Syncfusion.Grouping
{
    public class GridTable
    {
        public GridTable() { TableDescriptor = new TableDescriptor(); }

        public TableDescriptor TableDescriptor { get; private set; }
        public object GroupDropArea { get; set; }
    }
}
