// Stand-in for DevExpress.XtraTreeList.Columns.TreeListColumnCollection (DevExpress.XtraTreeList):
// the columns of a tree list, by position or by field name.
using System.Collections.Generic;

namespace DevExpress.XtraTreeList.Columns
{
    public class TreeListColumnCollection : List<TreeListColumn>
    {
        public int DefaultImageIndex { get; set; } = -1;
        public System.Windows.Forms.SortOrder DefaultSortOrder { get; set; }

        /// <summary>The column showing fieldName (Nothing when none does).</summary>
        public TreeListColumn this[string fieldName]
        {
            get { return Find(c => c.FieldName == fieldName); }
        }

        /// <summary>Adds a new column at the end and returns it.</summary>
        public TreeListColumn Add()
        {
            var column = new TreeListColumn();
            Add(column);
            return column;
        }
    }
}
