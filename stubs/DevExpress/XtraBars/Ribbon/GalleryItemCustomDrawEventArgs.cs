// Stand-in for DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs (DevExpress.XtraBars.Ribbon):
// drawing of one gallery item.
using System;
using System.Drawing;

namespace DevExpress.XtraBars.Ribbon
{
    public class GalleryItemCustomDrawEventArgs : EventArgs
    {
        public GalleryItem Item { get; set; }
        public Graphics Graphics { get; set; }
        public Rectangle Bounds { get; set; }
        public bool Handled { get; set; }
    }
}
