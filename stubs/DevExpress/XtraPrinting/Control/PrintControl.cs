// Stand-in for DevExpress.XtraPrinting.Control.PrintControl (DevExpress.XtraPrinting): shows
// the page of its PrintingSystem on a scrolling panel (drawn by the control itself, so no
// printer is needed), with zoom and page paging for the print preview toolbar.
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting.Control
{
    public class PrintControl : Panel
    {
        private PrintingSystem printingSystem;
        private double zoom = 1.0;

        public PrintControl()
        {
            AutoScroll = true;
            DoubleBuffered = true;
            BackColor = SystemColors.AppWorkspace;
            Columns = 1;
        }

        public PrintingSystem PrintingSystem
        {
            get { return printingSystem; }
            set { printingSystem = value; InvalidatePreview(); }
        }

        public PrintDocument Document
        {
            get { return printingSystem == null ? null : printingSystem.Document; }
        }

        /// <summary>Whether rulers use metric units; looks only, stored.</summary>
        public bool IsMetric { get; set; }

        public double Zoom
        {
            get { return zoom; }
            set { zoom = value <= 0 ? 1.0 : value; AutoZoom = false; InvalidatePreview(); }
        }

        public bool AutoZoom { get; set; }

        public int StartPage { get; set; }

        public int Columns { get; set; }

        public void InvalidatePreview()
        {
            Size page = PageSize();
            AutoScrollMinSize = new Size(page.Width + 20, page.Height + 20);
            Invalidate();
        }

        private Size PageSize()
        {
            Rectangle bounds = printingSystem == null ? new Rectangle(0, 0, 850, 1100) : printingSystem.PageBounds;
            int w = bounds.Width, h = bounds.Height;
            double z = AutoZoom && ClientSize.Width > 40 ? (ClientSize.Width - 40) / (double)w : zoom;
            return new Size((int)(w * z), (int)(h * z));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (printingSystem == null) return;
            Size page = PageSize();
            Rectangle bounds = printingSystem.PageBounds;
            float z = page.Width / (float)bounds.Width;
            Rectangle paper = new Rectangle(10 + AutoScrollPosition.X, 10 + AutoScrollPosition.Y, page.Width, page.Height);
            e.Graphics.FillRectangle(Brushes.White, paper);
            e.Graphics.DrawRectangle(Pens.Gray, paper);
            e.Graphics.TranslateTransform(paper.Left, paper.Top);
            e.Graphics.ScaleTransform(z, z);
            Margins m = printingSystem.PageMargins;
            printingSystem.RenderPage(e.Graphics, new Rectangle(m.Left, m.Top, bounds.Width - m.Left - m.Right, bounds.Height - m.Top - m.Bottom));
        }
    }
}
