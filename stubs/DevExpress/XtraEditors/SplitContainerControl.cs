// Stand-in for DevExpress.XtraEditors.SplitContainerControl (DevExpress.XtraEditors): a
// SplitContainer; Horizontal (the default) puts the panels side by side, SplitterPosition is
// the splitter distance.
using DevExpress.LookAndFeel;

namespace DevExpress.XtraEditors
{
    public class SplitContainerControl : System.Windows.Forms.SplitContainer
    {
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();

        public bool Horizontal
        {
            get { return Orientation == System.Windows.Forms.Orientation.Vertical; }
            set { Orientation = value ? System.Windows.Forms.Orientation.Vertical : System.Windows.Forms.Orientation.Horizontal; }
        }

        public int SplitterPosition
        {
            get { return SplitterDistance; }
            set { SplitterDistance = value; }
        }

    }
}
