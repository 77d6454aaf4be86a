// Stand-in for DevExpress.XtraPrinting.Control.PrintControl (DevExpress.XtraPrinting): shows
// the page of its PrintingSystem (a Windows Forms PrintPreviewControl that draws the page
// itself, fitted to its width or at its Zoom, so that it shows also where no printer is
// installed); it fills its parent unless docked otherwise (designers set no place or size for
// it); keeps the progress bar and progress reflector that subclasses reach.
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace DevExpress.XtraPrinting.Control
{
    public class PrintControl : System.Windows.Forms.PrintPreviewControl
    {
        private PrintingSystem printingSystem;
        protected ProgressReflector fProgressReflector = new ProgressReflector();
        protected ProgressBarControl progressBar = new ProgressBarControl();

        public PrintControl()
        {
            Dock = DockStyle.Fill;
        }

        public PrintingSystem PrintingSystem
        {
            get { return printingSystem; }
            set
            {
                printingSystem = value;
                Document = value == null ? null : value.Document;
                Invalidate();
            }
        }

        /// <summary>Whether rulers use metric units; looks only, stored.</summary>
        public bool IsMetric { get; set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            e.Graphics.Clear(BackColor);
            if (printingSystem == null) return;
            Rectangle page = printingSystem.PageBounds;
            float scale = AutoZoom || Zoom <= 0 ? (ClientSize.Width - 20f) / page.Width : (float)Zoom;
            if (scale <= 0) return;
            System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
            e.Graphics.TranslateTransform(10, 10);
            e.Graphics.ScaleTransform(scale, scale);
            e.Graphics.FillRectangle(Brushes.White, page);
            e.Graphics.DrawRectangle(Pens.Gray, page);
            Margins m = printingSystem.PageMargins;
            printingSystem.RenderPage(e.Graphics, new Rectangle(m.Left, m.Top, page.Width - m.Left - m.Right, page.Height - m.Top - m.Bottom));
            e.Graphics.Restore(state);
        }
    }
}
