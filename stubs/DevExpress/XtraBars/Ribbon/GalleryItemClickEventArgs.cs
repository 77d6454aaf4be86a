// Stand-in for DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs (DevExpress.XtraBars.Ribbon).
using System;

namespace DevExpress.XtraBars.Ribbon
{
    public class GalleryItemClickEventArgs : EventArgs
    {
        public GalleryItemClickEventArgs(GalleryItem item) { Item = item; }
        public GalleryItem Item { get; private set; }
    }
}
