// Stand-in for DevExpress.XtraBars.Ribbon.GalleryItemCollection (DevExpress.XtraBars.Ribbon).
using System.Collections.ObjectModel;

namespace DevExpress.XtraBars.Ribbon
{
    public class GalleryItemCollection : Collection<GalleryItem>
    {
    }
}
