// Stand-in for Syncfusion.Windows.Forms.Tools.GradientLabel (Syncfusion.Tools): a label with a
// gradient background (drawn from BackgroundColor when set).
using System.Windows.Forms;
using Syncfusion.Drawing;

namespace Syncfusion.Windows.Forms.Tools
{
    public class GradientLabel : Label
    {
        public BrushInfo BackgroundColor { get; set; }
    }
}
