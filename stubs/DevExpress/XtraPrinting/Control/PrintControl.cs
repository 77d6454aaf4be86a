// Stand-in for DevExpress.XtraPrinting.Control.PrintControl (DevExpress.XtraPrinting): shows
// the pages of its PrintingSystem (a Windows Forms PrintPreviewControl); keeps the progress
// bar and progress reflector that subclasses reach.
using DevExpress.XtraEditors;

namespace DevExpress.XtraPrinting.Control
{
    public class PrintControl : System.Windows.Forms.PrintPreviewControl
    {
        private PrintingSystem printingSystem;
        protected ProgressReflector fProgressReflector = new ProgressReflector();
        protected ProgressBarControl progressBar = new ProgressBarControl();

        public PrintingSystem PrintingSystem
        {
            get { return printingSystem; }
            set
            {
                printingSystem = value;
                Document = value == null ? null : value.Document;
            }
        }

        /// <summary>Whether rulers use metric units; looks only, stored.</summary>
        public bool IsMetric { get; set; }
    }
}
