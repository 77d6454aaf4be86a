// Stand-in for DevExpress.XtraPrinting.Control.PrintControl (DevExpress.XtraPrinting): the
// document preview panel, with its progress bar and progress reflector.
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace DevExpress.XtraPrinting.Control
{
    public class PrintControl : UserControl
    {
        protected ProgressReflector fProgressReflector = new ProgressReflector();
        protected ProgressBarControl progressBar = new ProgressBarControl();

        public PrintControl()
        {
            progressBar.Dock = DockStyle.Bottom;
            Controls.Add(progressBar);
        }
    }
}
