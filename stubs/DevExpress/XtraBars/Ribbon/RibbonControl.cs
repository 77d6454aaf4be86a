// Stand-in for DevExpress.XtraBars.Ribbon.RibbonControl (DevExpress.XtraBars.Ribbon): a TabControl
// docked at the top, one tab per RibbonPage; the page's groups show buttons for their items, and
// the Close that VisibleButtons names is a button closing the ribbon's form.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonControl : TabControl, ISupportInitialize
    {
        public List<RibbonPageCategory> Categories { get { return PageCategories; } }
        public object ApplicationButtonDropDownControl { get; set; }
        public RibbonControl() { Dock = DockStyle.Top; Height = 94; }

        public BarButtonItem ExpandCollapseItem { get; } = new BarButtonItem();
        public List<BarItem> Items { get; } = new List<BarItem>();
        public List<BarItem> QuickToolbarItemLinks { get; } = new List<BarItem>();
        public List<RibbonPageCategory> PageCategories { get; } = new List<RibbonPageCategory>();
        public TabPageCollection Pages { get { return TabPages; } }
        public int MaxItemId { get; set; }
        public int OptionsMenuMinWidth { get; set; }
        public int RecommendedRibbonHeight { get; set; }
        public Orientation Orientation { get; set; }
        public RibbonControlStyle RibbonStyle { get; set; }
        public DevExpress.Utils.DefaultBoolean ShowApplicationButton { get; set; }
        public DevExpress.Utils.DefaultBoolean ShowExpandCollapseButton { get; set; }
        public ShowPageHeadersMode ShowPageHeadersMode { get; set; }
        public bool ShowToolbarCustomizeItem { get; set; } = true;
        private RibbonControlButtons visibleButtons;
        private Button closeButton;

        /// <summary>The ribbon's own buttons (at its top right); of them only Close is shown, and it closes the ribbon's form.</summary>
        public RibbonControlButtons VisibleButtons
        {
            get { return visibleButtons; }
            set { visibleButtons = value; ShowCloseButton(); }
        }
        /// <summary>The quick access toolbar (its links are only stored).</summary>
        public RibbonQuickAccessToolbar Toolbar { get; } = new RibbonQuickAccessToolbar();

        public RibbonPage SelectedPage
        {
            get { return SelectedTab as RibbonPage; }
            set { SelectedTab = value; }
        }

        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>
        /// Controls laid over the ribbon (a form's View combo) stay over it: when the form is
        /// shown, its controls are stacked again in their order (Mono stacks child windows in the
        /// order it makes them, which leaves the ribbon, made last, on top).
        /// </summary>
        protected override void OnParentChanged(System.EventArgs e)
        {
            base.OnParentChanged(e);
            var form = Parent as Form;
            if (form != null) form.Shown += (s, a) => { for (int i = form.Controls.Count; i > 0; i--) form.Controls[form.Controls.Count - 1].BringToFront(); };
            ShowCloseButton();
        }

        /// <summary>
        /// The Close button, laid over the right end of the ribbon's page headers (a tab control
        /// holds only its pages), once the ribbon has a parent and VisibleButtons names Close.
        /// </summary>
        private void ShowCloseButton()
        {
            if (closeButton != null || Parent == null || (visibleButtons & RibbonControlButtons.Close) == 0) return;
            closeButton = new Button { Text = "Close", AutoSize = true };
            closeButton.Click += delegate { FindForm()?.Close(); };
            System.EventHandler place = delegate { closeButton.Location = new System.Drawing.Point(Right - closeButton.Width - 2, Top); };
            LocationChanged += place;
            SizeChanged += place;
            Parent.Controls.Add(closeButton);
            closeButton.BringToFront();
            place(this, System.EventArgs.Empty);
        }
    }
}
