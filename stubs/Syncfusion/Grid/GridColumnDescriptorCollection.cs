// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridColumnDescriptorCollection (Syncfusion
// Essential Grid is not served): the columns of a table descriptor, in order.
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridColumnDescriptorCollection : List<GridColumnDescriptor> { }
}
