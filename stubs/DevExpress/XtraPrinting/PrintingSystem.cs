// Stand-in for DevExpress.XtraPrinting.PrintingSystem (DevExpress.XtraPrinting): the document
// a link or report creates, printed through a System.Drawing.Printing.PrintDocument. The
// document is one page: the recorded header area, then the picture of the printed control
// (scaled down to the page width when wider).
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;

namespace DevExpress.XtraPrinting
{
    public class PrintingSystem : Component
    {
        private readonly PrintDocument document = new PrintDocument();
        private BrickGraphics header;
        private Image body;
        private readonly Margins pageMargins = new Margins(100, 100, 100, 100);

        public PrintingSystem()
        {
            document.PrintPage += OnPrintPage;
            document.BeginPrint += delegate { document.DefaultPageSettings.Margins = pageMargins; };
        }

        public PrintingSystem(IContainer container) : this()
        {
            if (container != null) container.Add(this);
        }

        /// <summary>The page margins (hundredths of an inch) of the document.</summary>
        public Margins PageMargins
        {
            get { return pageMargins; }
        }

        /// <summary>The page (Letter, hundredths of an inch) the preview shows.</summary>
        public Rectangle PageBounds
        {
            get { return new Rectangle(0, 0, 850, 1100); }
        }

        /// <summary>Whether printing shows its progress dialog (stored).</summary>
        public bool ShowPrintStatusDialog { get; set; } = true;

        public PrintDocument Document
        {
            get { return document; }
        }

        internal void SetContent(BrickGraphics headerArea, Image bodyImage)
        {
            header = headerArea;
            body = bodyImage;
        }

        private void OnPrintPage(object sender, PrintPageEventArgs e)
        {
            RenderPage(e.Graphics, e.MarginBounds);
            e.HasMorePages = false;
        }

        /// <summary>Draws the page inside the given margin bounds (printing and the preview use it).</summary>
        internal void RenderPage(Graphics g, Rectangle marginBounds)
        {
            System.Drawing.Drawing2D.GraphicsState state = g.Save();
            g.TranslateTransform(marginBounds.Left, marginBounds.Top);
            float y = 0;
            if (header != null)
            {
                foreach (System.Action<Graphics> c in header.Commands) c(g);
                y = header.Height;
            }
            if (body != null)
            {
                float scale = System.Math.Min(1f, marginBounds.Width / (float)body.Width);
                g.DrawImage(body, 0, y, body.Width * scale, body.Height * scale);
            }
            g.Restore(state);
        }
    }
}
