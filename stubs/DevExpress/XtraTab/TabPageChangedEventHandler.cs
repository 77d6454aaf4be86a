// Stand-in for DevExpress.XtraTab.TabPageChangedEventHandler (DevExpress.XtraTab).
namespace DevExpress.XtraTab
{
    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);
}
