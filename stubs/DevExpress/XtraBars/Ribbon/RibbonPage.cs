// Stand-in for DevExpress.XtraBars.Ribbon.RibbonPage (DevExpress.XtraBars.Ribbon): a tab of the
// ribbon whose groups are laid out left to right.
using System.Windows.Forms;

namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonPage : TabPage
    {
        public int MergeOrder { get; set; }
        private readonly FlowLayoutPanel panel = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false, AutoScroll = true };   // groups past the width scroll

        public RibbonPage() { Controls.Add(panel); }

        public ControlCollection Groups { get { return panel.Controls; } }
    }
}
