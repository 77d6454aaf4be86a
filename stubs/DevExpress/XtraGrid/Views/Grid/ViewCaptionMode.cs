// Stand-in for DevExpress.XtraGrid.Views.Grid.ViewCaptionMode (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Grid
{
    public enum ViewCaptionMode { Default, Both, Caption, None }
}
