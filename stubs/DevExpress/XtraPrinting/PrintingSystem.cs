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

        public PrintingSystem()
        {
            document.PrintPage += OnPrintPage;
        }

        public PrintingSystem(IContainer container) : this()
        {
            if (container != null) container.Add(this);
        }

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
            Graphics g = e.Graphics;
            g.TranslateTransform(e.MarginBounds.Left, e.MarginBounds.Top);
            float y = 0;
            if (header != null)
            {
                foreach (System.Action<Graphics> c in header.Commands) c(g);
                y = header.Height;
            }
            if (body != null)
            {
                float scale = System.Math.Min(1f, e.MarginBounds.Width / (float)body.Width);
                g.DrawImage(body, 0, y, body.Width * scale, body.Height * scale);
            }
            e.HasMorePages = false;
        }
    }
}
