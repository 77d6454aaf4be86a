// Stand-in for DevExpress.XtraBars.Ribbon.GalleryItemClickEventHandler (DevExpress.XtraBars.Ribbon).
namespace DevExpress.XtraBars.Ribbon
{
    public delegate void GalleryItemClickEventHandler(object sender, GalleryItemClickEventArgs e);
}
