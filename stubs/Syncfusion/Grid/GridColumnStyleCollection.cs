// Stand-in for GridColumnStyleCollection as the grid code names it in Syncfusion.Windows.Forms.Grid
// (Syncfusion Essential Grid is not served): the column styles of a TableStyle (stored only).
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridColumnStyleCollection : List<object>
    {
        public GridColumnStyleCollection(TableStyle table) { Table = table; }
        public TableStyle Table { get; private set; }
        public void CreatePropertyDescriptors() { }
    }
}
