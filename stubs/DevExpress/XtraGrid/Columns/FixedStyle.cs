// Stand-in for DevExpress.XtraGrid.Columns.FixedStyle (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Columns
{
    public enum FixedStyle { None, Left, Right }
}
