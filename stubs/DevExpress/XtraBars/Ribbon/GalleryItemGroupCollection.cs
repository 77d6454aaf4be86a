// Stand-in for DevExpress.XtraBars.Ribbon.GalleryItemGroupCollection (DevExpress.XtraBars.Ribbon).
using System.Collections.ObjectModel;

namespace DevExpress.XtraBars.Ribbon
{
    public class GalleryItemGroupCollection : Collection<GalleryItemGroup>
    {
    }
}
