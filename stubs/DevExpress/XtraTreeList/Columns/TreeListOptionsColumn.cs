// Stand-in for DevExpress.XtraTreeList.Columns.TreeListOptionsColumn (DevExpress.XtraTreeList):
// what the user may do with a column and whether its width is fixed; stored.
namespace DevExpress.XtraTreeList.Columns
{
    public class TreeListOptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool AllowMove { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool FixedWidth { get; set; }
    }
}
