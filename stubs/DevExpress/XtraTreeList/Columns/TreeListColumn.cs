// Stand-in for DevExpress.XtraTreeList.Columns.TreeListColumn (DevExpress.XtraTreeList): a column
// of a tree list, named by the data field it shows.
namespace DevExpress.XtraTreeList.Columns
{
    public class TreeListColumn
    {
        public string FieldName { get; set; }
        public string Caption { get; set; }
    }
}
