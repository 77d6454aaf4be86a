// Stand-in for DevExpress.XtraTreeList.Columns.TreeListColumn (DevExpress.XtraTreeList): a column
// of a TreeList, named by the data field it shows.
namespace DevExpress.XtraTreeList.Columns
{
    public class TreeListColumn
    {
        public TreeListColumn() { }
        public TreeListColumn(string fieldName) { FieldName = fieldName; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
    }
}
