// Stand-in for DevExpress.XtraBars.Ribbon.InRibbonGallery (DevExpress.XtraBars.Ribbon): the
// gallery shown inside a RibbonGalleryBarItem.
namespace DevExpress.XtraBars.Ribbon
{
    public class InRibbonGallery : BaseGallery
    {
        public bool FixedHoverImageSize { get; set; }
        public bool AllowHoverImages { get; set; }
        public DevExpress.Utils.Locations ItemImageLocation { get; set; }
    }
}
