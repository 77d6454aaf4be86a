// Stand-in for DevExpress.XtraBars.Ribbon.GalleryItemGroup (DevExpress.XtraBars.Ribbon): a
// captioned group of gallery items.
namespace DevExpress.XtraBars.Ribbon
{
    public class GalleryItemGroup
    {
        public string Caption { get; set; }
        public GalleryItemCollection Items { get; } = new GalleryItemCollection();
    }
}
