// Stand-in for DevExpress.XtraNavBar.NavBarControl (DevExpress.XtraNavBar): a navigation bar,
// shown as a panel holding its groups' control containers.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.LookAndFeel;

namespace DevExpress.XtraNavBar
{
    public class NavBarControl : Panel, ISupportInitialize
    {
        public NavBarControl()
        {
            Appearance.Background.Changed += delegate { if (!Appearance.Background.BackColor.IsEmpty) BackColor = Appearance.Background.BackColor; };
        }

        public List<NavBarGroup> Groups { get; } = new List<NavBarGroup>();
        public NavBarGroup ActiveGroup { get; set; }
        public NavBarAppearances Appearance { get; } = new NavBarAppearances();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public NavPaneOptions OptionsNavPane { get; } = new NavPaneOptions();
        public int NavigationPaneMinWidth { get; set; }
        public object View { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
