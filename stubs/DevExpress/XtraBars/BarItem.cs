// Stand-in for DevExpress.XtraBars.BarItem (DevExpress.XtraBars): the base of the menu/toolbar
// items; each link of the item becomes a ToolStripMenuItem whose click raises ItemClick.
using System.Collections.Generic;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public abstract class BarItem : System.ComponentModel.Component
    {
        public string Category { get; set; }
        public string Description { get; set; }
        public int LargeImageIndex { get; set; } = -1;
        private string caption = "";
        private bool enabled = true;
        private BarItemVisibility visibility = BarItemVisibility.Always;
        private readonly List<ToolStripItem> shown = new List<ToolStripItem>();

        public string Caption { get { return caption; } set { caption = value ?? ""; foreach (var t in shown) t.Text = caption; } }
        public int Id { get; set; }
        public string Name { get; set; }
        public string Hint { get; set; }
        public DevExpress.Utils.AppearanceObject Appearance { get; } = new DevExpress.Utils.AppearanceObject();
        public string ShortcutKeyDisplayString { get; set; }
        public int ImageIndex { get; set; } = -1;
        public object Tag { get; set; }
        public BarManager Manager { get; internal set; }
        public StateAppearances ItemAppearance { get; } = new StateAppearances();
        public System.Drawing.Image Glyph { get; set; }
        public System.Drawing.Image LargeGlyph { get; set; }
        public int LargeWidth { get; set; }
        public BarItemPaintStyle PaintStyle { get; set; }

        public bool Enabled { get { return enabled; } set { enabled = value; foreach (var t in shown) t.Enabled = value; } }

        public BarItemVisibility Visibility
        {
            get { return visibility; }
            // Only Never hides the entries here; DevExpress also hides OnlyInCustomizing items
            // outside customization mode.
            set { visibility = value; foreach (var t in shown) t.Visible = value != BarItemVisibility.Never; }
        }

        public event ItemClickEventHandler ItemClick;

        /// <summary>Raises ItemClick as a click on the item's menu entry does.</summary>
        public void PerformClick() { OnClick(); }

        protected internal virtual void OnClick()
        {
            ItemClick?.Invoke(this, new ItemClickEventArgs(this));
        }

        /// <summary>A new menu entry for one link of this item.</summary>
        protected internal virtual ToolStripItem CreateToolStripItem()
        {
            var mi = new ToolStripMenuItem(caption) { Name = Name, Enabled = enabled, ToolTipText = Hint };
            SetUp(mi);
            mi.Click += delegate { OnClick(); };
            return mi;
        }

        /// <summary>Common look of an item's entry: image, remembered so Caption/Enabled follow.</summary>
        protected void SetUp(ToolStripItem t)
        {
            var il = Manager?.Images as ImageList;
            // Glyph is not used here, only ImageIndex, whereas DevExpress shows an item's Glyph
            // when one is set.
            if (il != null && ImageIndex >= 0 && ImageIndex < il.Images.Count) t.Image = il.Images[ImageIndex];
            if (!ItemAppearance.Normal.ForeColor.IsEmpty) t.ForeColor = ItemAppearance.Normal.ForeColor;
            shown.Add(t);
            t.Disposed += delegate { shown.Remove(t); };
        }
    }
}
