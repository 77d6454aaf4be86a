// Stand-in for DevExpress.XtraBars.Ribbon.GalleryItem (DevExpress.XtraBars.Ribbon): one gallery
// entry (caption, image, tag).
using System.Drawing;

namespace DevExpress.XtraBars.Ribbon
{
    public class GalleryItem
    {
        public GalleryItem() { }
        public GalleryItem(Image image, string caption, string description) { Image = image; Caption = caption; Description = description; }

        public string Caption { get; set; }
        public string Description { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
    }
}
