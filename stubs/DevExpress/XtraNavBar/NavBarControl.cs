// Stand-in for DevExpress.XtraNavBar.NavBarControl (DevExpress.XtraNavBar): a scrolling panel
// that shows each group's caption and, under it, its item links as LinkLabels; clicking a link
// selects it and raises the item's LinkClicked.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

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
        }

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
