// Stand-in for DevExpress.XtraGrid.ColumnFilterMode (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid
{
    public enum ColumnFilterMode { Value, DisplayText }
}
