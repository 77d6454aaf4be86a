// Stand-in for DevExpress.XtraTreeList.Columns.TreeListOptionsColumn (DevExpress.XtraTreeList):
// what the user may do with a column; stored.
namespace DevExpress.XtraTreeList.Columns
{
    public class TreeListOptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
    }
}
