// Stand-in for DevExpress.XtraBars.BarButtonStyle (DevExpress.XtraBars).
namespace DevExpress.XtraBars
{
    public enum BarButtonStyle { Default, DropDown, Check, CheckDropDown }
}
