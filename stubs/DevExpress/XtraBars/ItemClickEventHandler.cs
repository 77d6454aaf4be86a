// Stand-in for DevExpress.XtraBars.ItemClickEventHandler (DevExpress.XtraBars).
namespace DevExpress.XtraBars
{
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);
}
