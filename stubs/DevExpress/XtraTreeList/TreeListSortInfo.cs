// Stand-in for the sort settings of DevExpress.XtraTreeList.TreeList (DevExpress.XtraTreeList):
// the columns (or field names) sorted on, and their order; stored.
using System.Collections.Generic;
using DevExpress.Data;

namespace DevExpress.XtraTreeList
{
    public class TreeListSortInfo
    {
        public List<KeyValuePair<object, ColumnSortOrder>> Items { get; } = new List<KeyValuePair<object, ColumnSortOrder>>();

        public void AddRange(object column, ColumnSortOrder sortOrder)
        {
            Items.Add(new KeyValuePair<object, ColumnSortOrder>(column, sortOrder));
        }
    }
}
