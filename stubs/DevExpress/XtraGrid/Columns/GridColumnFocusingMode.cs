// Stand-in for DevExpress.XtraGrid.Columns.GridColumnFocusingMode (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Columns
{
    public enum GridColumnFocusingMode { Enabled, Disabled }
}
