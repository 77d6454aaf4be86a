// Stand-in for DevExpress.XtraPrinting.PrintableComponentLink (DevExpress.XtraPrinting): prints
// a control (Component) under a header area the caller draws in CreateReportHeaderArea;
// CreateDocument builds the document in its PrintingSystem, ShowPreview shows it.
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting
{
    public class PrintableComponentLink : System.ComponentModel.Component
    {
        public event CreateAreaEventHandler CreateReportHeaderArea;

        public PrintableComponentLink() : this(new PrintingSystem())
        {
        }

        public PrintableComponentLink(PrintingSystem ps)
        {
            PrintingSystem = ps;
            Margins = new Margins(100, 100, 100, 100);
        }

        public PrintingSystem PrintingSystem { get; set; }

        public object Component { get; set; }

        public Margins Margins { get; set; }

        public void CreateDocument()
        {
            BrickGraphics graph = new BrickGraphics();
            if (CreateReportHeaderArea != null)
                CreateReportHeaderArea(this, new CreateAreaEventArgs(graph));
            Image picture = null;
            System.Windows.Forms.Control c = Component as System.Windows.Forms.Control;
            if (c != null && c.Width > 0 && c.Height > 0)
            {
                Bitmap bmp = new Bitmap(c.Width, c.Height);
                c.DrawToBitmap(bmp, new Rectangle(0, 0, c.Width, c.Height));
                picture = bmp;
            }
            PrintingSystem.PageMargins.Left = Margins.Left;
            PrintingSystem.PageMargins.Right = Margins.Right;
            PrintingSystem.PageMargins.Top = Margins.Top;
            PrintingSystem.PageMargins.Bottom = Margins.Bottom;
            PrintingSystem.SetContent(graph, picture);
        }

        /// <summary>Builds the document and shows the print dialog, printing on OK.</summary>
        public void PrintDlg()
        {
            CreateDocument();
            using (PrintDialog dlg = new PrintDialog())
            {
                dlg.Document = PrintingSystem.Document;
                if (dlg.ShowDialog() == DialogResult.OK) PrintingSystem.Document.Print();
            }
        }

        /// <summary>Builds the document and shows it in the preview window.</summary>
        public void PrintPreview() { CreateDocument(); ShowPreview(); }

        public void ShowPreview()
        {
            using (Form f = new Form())
            using (Control.PrintControl preview = new Control.PrintControl())
            {
                f.Text = "Preview";
                f.WindowState = FormWindowState.Maximized;
                preview.Dock = DockStyle.Fill;
                preview.PrintingSystem = PrintingSystem;
                f.Controls.Add(preview);
                f.ShowDialog();
            }
        }
    }
}
