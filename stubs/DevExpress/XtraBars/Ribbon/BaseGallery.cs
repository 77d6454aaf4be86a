// Stand-in for DevExpress.XtraBars.Ribbon.BaseGallery (DevExpress.XtraBars.Ribbon): the groups
// of gallery items and their layout settings (stored); Fill lists the items in a menu.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Ribbon
{
    public class BaseGallery
    {
        public DevExpress.Utils.Locations ItemImageLocation { get; set; }
        public GalleryItemGroupCollection Groups { get; } = new GalleryItemGroupCollection();
        public int ColumnCount { get; set; }
        public int RowCount { get; set; }
        public int GroupCount { get; set; }
        public Size ImageSize { get; set; }
        public GalleryItemImageLayout ItemImageLayout { get; set; }
        public Padding ItemImagePadding { get; set; }
        public bool ShowGroupCaption { get; set; } = true;
        public bool ShowItemText { get; set; }

        /// <summary>Replaces the menu's entries by one per gallery item; clicking one calls click.</summary>
        internal void Fill(ToolStripItemCollection target, Action<GalleryItem> click)
        {
            target.Clear();
            foreach (GalleryItemGroup g in Groups)
                foreach (GalleryItem item in g.Items)
                {
                    var entry = new ToolStripMenuItem(item.Caption, item.Image);
                    GalleryItem clicked = item;
                    entry.Click += delegate { click(clicked); };
                    target.Add(entry);
                }
        }
    }
}
