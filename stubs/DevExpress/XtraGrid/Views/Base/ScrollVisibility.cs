// Stand-in for DevExpress.XtraGrid.Views.Base.ScrollVisibility (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Base
{
    public enum ScrollVisibility { Never, Always, Auto }
}
