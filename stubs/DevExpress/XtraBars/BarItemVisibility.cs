// Stand-in for DevExpress.XtraBars.BarItemVisibility (DevExpress.XtraBars).
namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always = 0, Never = 1, OnlyInCustomizing = 2, OnlyInRuntime = 3, OnlyInMenus = 4 }
}
