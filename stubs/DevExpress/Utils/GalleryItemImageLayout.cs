// Stand-in for DevExpress.Utils.GalleryItemImageLayout (DevExpress.Utils): how a gallery item's
// image is placed.
namespace DevExpress.Utils
{
    public enum GalleryItemImageLayout { Default, Stretch, ZoomInside, ZoomOutside, Center }
}
