// Stand-in for DevExpress.XtraBars.RibbonGalleryBarItem (DevExpress.XtraBars.Ribbon): a ribbon
// item that shows a gallery; as a menu entry it lists the gallery's items, a click on one
// raises GalleryItemClick.
using System.Windows.Forms;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.XtraBars
{
    public class RibbonGalleryBarItem : BarItem, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public System.Windows.Forms.Control Popup { get; } = new System.Windows.Forms.Control();
        public InRibbonGallery Gallery { get; } = new InRibbonGallery();

        public event GalleryItemClickEventHandler GalleryItemClick;

        protected internal override ToolStripItem CreateToolStripItem()
        {
            var mi = new ToolStripMenuItem(Caption) { Name = Name };
            SetUp(mi);
            System.Action fill = () => Gallery.Fill(mi.DropDownItems, item => GalleryItemClick?.Invoke(this, new GalleryItemClickEventArgs(item)));
            fill();
            mi.DropDownOpening += delegate { fill(); };
            return mi;
        }
    }
}
