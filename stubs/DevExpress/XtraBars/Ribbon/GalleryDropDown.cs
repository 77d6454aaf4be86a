// Stand-in for DevExpress.XtraBars.Ribbon.GalleryDropDown (DevExpress.XtraBars.Ribbon): a
// drop-down gallery; ShowPopup lists its items in a context menu, a click on one raises
// GalleryItemClick. It is a BarItem, as the ribbon's item list holds it.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Ribbon
{
    public class GalleryDropDown : BarItem
    {
        public GalleryDropDown() { }
        public GalleryDropDown(IContainer container) { container?.Add(this); }

        public RibbonControl Ribbon { get; set; }
        public BaseGallery Gallery { get; } = new BaseGallery();

        public event GalleryItemClickEventHandler GalleryItemClick;

        public void ShowPopup(Point screenPoint)
        {
            var menu = new ContextMenuStrip();
            Gallery.Fill(menu.Items, item => GalleryItemClick?.Invoke(this, new GalleryItemClickEventArgs(item)));
            menu.Show(screenPoint);
        }
    }
}
