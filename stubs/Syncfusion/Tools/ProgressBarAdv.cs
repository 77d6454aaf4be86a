// Stand-in for Syncfusion.Windows.Forms.Tools.ProgressBarAdv (Syncfusion.Tools): a progress bar.
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class ProgressBarAdv : ProgressBar
    {
    }
}
