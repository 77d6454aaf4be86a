// Stand-in for DevExpress.XtraNavBar.NavBarControl (DevExpress.XtraNavBar): a scrolling panel
// that shows each group's caption and, under it, its item links as LinkLabels; clicking a link
// selects it and raises the item's LinkClicked. A ControlContainer group shows its container.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.LookAndFeel;

namespace DevExpress.XtraNavBar
{
    public class NavBarControl : FlowLayoutPanel, ISupportInitialize
    {
        private readonly NavGroupCollection groups = new NavGroupCollection();
        private readonly NavItemCollection items = new NavItemCollection();
        private readonly OptionsNavPane optionsNavPane = new OptionsNavPane();

        public NavBarControl()
        {
            FlowDirection = FlowDirection.TopDown;
            WrapContents = false;
            AutoScroll = true;
            Appearance.Background.Changed += delegate { if (!Appearance.Background.BackColor.IsEmpty) BackColor = Appearance.Background.BackColor; };
        }

        public NavBarAppearances Appearance { get; } = new NavBarAppearances();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public int NavigationPaneMinWidth { get; set; }
        public object View { get; set; }

        public NavGroupCollection Groups { get { return groups; } }

        public NavItemCollection Items { get { return items; } }

        public OptionsNavPane OptionsNavPane { get { return optionsNavPane; } }

        public NavBarGroup ActiveGroup { get; set; }

        public NavBarItemLink SelectedLink { get; set; }

        public void BeginInit() { }

        public void EndInit()
        {
            Rebuild();
        }

        protected override void OnHandleCreated(System.EventArgs e)
        {
            base.OnHandleCreated(e);
            Rebuild();
        }

        /// <summary>
        /// The bar's controls are rebuilt only from EndInit and on handle creation, so groups,
        /// links or Expanded values changed later stay unshown until one of those runs again,
        /// unlike DevExpress, whose bar redraws when they change.
        /// </summary>
        private void Rebuild()
        {
            SuspendLayout();
            Controls.Clear();
            foreach (NavBarGroup g in groups)
            {
                Label caption = new Label();
                caption.Text = g.Caption;
                caption.AutoSize = true;
                caption.Font = new Font(Font, FontStyle.Bold);
                Controls.Add(caption);
                if (!g.Expanded) continue;
                if (g.GroupStyle == NavBarGroupStyle.ControlContainer && g.ControlContainer != null)
                {
                    g.ControlContainer.Dock = DockStyle.None;
                    g.ControlContainer.Width = ClientSize.Width - Padding.Horizontal;
                    if (g.CustomHeight > 0) g.ControlContainer.Height = g.CustomHeight;
                    Controls.Add(g.ControlContainer);
                    continue;
                }
                foreach (NavBarItemLink link in g.ItemLinks)
                {
                    LinkLabel l = new LinkLabel();
                    l.Text = link.Caption;
                    l.AutoSize = true;
                    l.Tag = link;
                    l.LinkClicked += delegate (object s, LinkLabelLinkClickedEventArgs ev)
                    {
                        NavBarItemLink clicked = (NavBarItemLink)((Control)s).Tag;
                        SelectedLink = clicked;
                        clicked.Item.RaiseLinkClicked(clicked);
                    };
                    Controls.Add(l);
                }
            }
            ResumeLayout();
        }
    }
}
