// Stand-in for the header strip of Syncfusion's TabControlAdv (Syncfusion.Tools): its looks are
// only stored.
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TabHeaderControl
    {
        public Color BackColor { get; set; }
        public DockStyle Dock { get; set; }
        public Color LineColor { get; set; }
        public string Name { get; set; }
        public Point Position { get; set; }
        public bool ShowButtons { get; set; }
        public bool ShowDisplayList { get; set; }
        public Size Size { get; set; }
        public int TabIndex { get; set; }
    }
}
