// Stand-in for DevExpress.XtraBars.BarManager (DevExpress.XtraBars): owns a form's bars and
// items; at EndInit it builds each visible Bar as a real MenuStrip in the form's matching
// BarDockControl (or on the form itself), so the items work as menu items.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public class BarManager : Component, ISupportInitialize
    {
        public Bar StatusBar { get; set; }
        public System.Collections.Generic.List<BarManagerCategory> Categories { get; } = new System.Collections.Generic.List<BarManagerCategory>();
        public bool AllowQuickCustomization { get; set; } = true;
        public bool AllowCustomization { get; set; } = true;
        public bool AllowMoveBarOnToolbar { get; set; } = true;
        public bool AllowShowToolbarsPopup { get; set; } = true;
        /// <summary>The pop-up items (sub menus, pop-up menus) the manager owns.</summary>
        public List<BarPopupBase> PopupControls { get; } = new List<BarPopupBase>();
        public BarToolbarsLocation ToolbarLocation { get; set; }
        public object LargeImages { get; set; }
        private bool initializing;
        private object images;

        public BarManager() { Bars = new BarCollection(this); Items = new BarItems(this); }
        public BarManager(IContainer container) : this() { container?.Add(this); }

        public BarCollection Bars { get; private set; }
        public BarItems Items { get; private set; }
        public List<BarDockControl> DockControls { get; } = new List<BarDockControl>();
        public List<RepositoryItem> RepositoryItems { get; } = new List<RepositoryItem>();
        private Control form;

        /// <summary>The form the bars belong to; its dock controls go onto it, as the designers expect.</summary>
        public Control Form
        {
            get { return form; }
            set { form = value; PlaceDockControls(); }
        }
        public Bar MainMenu { get; set; }
        public int MaxItemId { get; set; }
        public BarAndDockingController Controller { get; set; }

        /// <summary>The ImageList the items' ImageIndex points into.</summary>
        public object Images
        {
            get { return images; }
            set { images = value; Rebuild(); }
        }

        public void BeginInit() { initializing = true; }
        /// <summary>
        /// The dock controls go behind the form's other controls, so the bars take the form's
        /// edges before the docked panels and grids (as the designer's Controls.Add of a control
        /// already there sends it to the back).
        /// </summary>
        public void EndInit()
        {
            initializing = false; PlaceDockControls(); Rebuild();
            foreach (BarDockControl c in DockControls)
                if (c.Parent == form) c.SendToBack();
        }

        private void PlaceDockControls()
        {
            if (form == null) return;
            foreach (BarDockControl c in DockControls)
                if (c.Parent == null) form.Controls.Add(c);
        }

        /// <summary>Builds (again) the strip of every bar.</summary>
        internal void Rebuild()
        {
            if (initializing || Form == null) return;
            foreach (Bar bar in Bars) bar.Build();
        }

        /// <summary>The control a bar's strip goes into: the dock control on its side, else the form.</summary>
        internal Control HostFor(BarDockStyle style)
        {
            DockStyle d = style == BarDockStyle.Bottom ? DockStyle.Bottom : style == BarDockStyle.Left ? DockStyle.Left
                : style == BarDockStyle.Right ? DockStyle.Right : DockStyle.Top;
            foreach (BarDockControl c in DockControls)
                if (c.Dock == d) { c.Manager = this; return c; }
            return Form;
        }
    }
}
