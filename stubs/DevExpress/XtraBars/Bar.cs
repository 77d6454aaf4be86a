// Stand-in for DevExpress.XtraBars.Bar (DevExpress.XtraBars): a menu bar or toolbar; shown as
// a MenuStrip holding one entry per link.
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class Bar
    {
        public BarDockControl StandaloneBarDockControl { get; set; }
        public System.Drawing.Size FloatSize { get; set; }
        public System.Drawing.Font Font { get; set; }
        public bool IsMainMenu { get; set; }
        public BarCanDockStyle CanDockStyle { get; set; } = BarCanDockStyle.All;
        private bool visible = true;
        private MenuStrip strip;

        public Bar() { LinksPersistInfo = new LinksInfo(Relink); }

        public string BarName { get; set; }
        public string Text { get; set; }
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public int Offset { get; set; }
        public BarDockStyle DockStyle { get; set; } = BarDockStyle.Top;
        public LinksInfo LinksPersistInfo { get; private set; }
        public BarOptions OptionsBar { get; } = new BarOptions();
        public System.Drawing.Point FloatLocation { get; set; }
        public StateAppearances BarAppearance { get; } = new StateAppearances();
        public BarManager Manager { get; internal set; }

        public bool Visible
        {
            get { return visible; }
            set { visible = value; if (strip != null) strip.Visible = value; }
        }

        /// <summary>The MenuStrip showing this bar (after the manager has built it).</summary>
        public MenuStrip Strip { get { return strip; } }

        /// <summary>The links of the bar whose item is not hidden.</summary>
        public System.Collections.Generic.List<LinkPersistInfo> GetVisibleLinks()
        {
            var list = new System.Collections.Generic.List<LinkPersistInfo>();
            foreach (LinkPersistInfo link in LinksPersistInfo)
                if (link.Item != null && link.Item.Visibility != BarItemVisibility.Never) list.Add(link);
            return list;
        }

        private void Relink() { if (strip != null) Build(); }

        internal void Build()
        {
            Control host = Manager.HostFor(DockStyle);
            if (strip == null)
            {
                // A bar stays on its own form: Windows Forms would merge an MDI child's menu strip into the
                // main window's (DevExpress bars do not), and Mono fails reverting that merge.
                strip = new BarStrip { Name = BarName, Text = Text, Dock = System.Windows.Forms.DockStyle.Fill, AllowMerge = false };
                if (!BarAppearance.Normal.BackColor.IsEmpty) strip.BackColor = BarAppearance.Normal.BackColor;
                if (host == Manager.Form) strip.Dock = System.Windows.Forms.DockStyle.Top;
                host.Controls.Add(strip);
                if (host != Manager.Form && Manager.Form is Form f && f.MainMenuStrip == null && Manager.MainMenu == this)
                    f.MainMenuStrip = strip;
            }
            strip.ImageList = Manager.Images as ImageList;
            LinksPersistInfo.Fill(strip.Items);
            strip.Visible = visible;
            if (host is BarDockControl dc)
            {
                if (DockStyle == BarDockStyle.Left || DockStyle == BarDockStyle.Right) dc.Width = strip.PreferredSize.Width;
                else dc.Height = visible ? strip.PreferredSize.Height : 0;
            }
        }

        /// <summary>
        /// A bar's strip takes a letter as its entries' mnemonic only with Alt down or while the bar is active
        /// (Alt pressed alone selects its first entry), as Windows menus do; Mono's strip takes any letter no control takes.
        /// </summary>
        private class BarStrip : MenuStrip
        {
            protected override bool ProcessMnemonic(char charCode)
            {
                if ((ModifierKeys & Keys.Alt) == 0 && !Items.Cast<ToolStripItem>().Any(i => i.Selected)) return false;
                return base.ProcessMnemonic(charCode);
            }
        }
    }
}
