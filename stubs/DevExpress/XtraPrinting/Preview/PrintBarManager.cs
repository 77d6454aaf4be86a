// Stand-in for DevExpress.XtraPrinting.Preview.PrintBarManager (DevExpress.XtraPrinting): the
// toolbar manager of a print preview; its items' commands act on its PrintControl (print,
// page setup, paging and zoom; the others have no effect in the stand-in).
using System.Windows.Forms;

namespace DevExpress.XtraPrinting.Preview
{
    public class PrintBarManager : DevExpress.XtraBars.BarManager
    {
        public Control.PrintControl PrintControl { get; set; }

        public float PreviewZoom
        {
            get { return PrintControl == null ? 1f : (float)PrintControl.Zoom; }
            set { if (PrintControl != null) PrintControl.Zoom = value; }
        }

        internal void Execute(PrintingCommand command)
        {
            Control.PrintControl pc = PrintControl;
            if (pc == null || pc.Document == null) return;
            switch (command)
            {
                case PrintingCommand.Print:
                    using (PrintDialog d = new PrintDialog())
                    {
                        d.Document = pc.Document;
                        if (d.ShowDialog() == DialogResult.OK) pc.Document.Print();
                    }
                    break;
                case PrintingCommand.PageSetup:
                    using (PageSetupDialog d = new PageSetupDialog())
                    {
                        d.Document = pc.Document;
                        if (d.ShowDialog() == DialogResult.OK) pc.InvalidatePreview();
                    }
                    break;
                case PrintingCommand.ZoomIn: pc.Zoom = pc.Zoom * 1.25; break;
                case PrintingCommand.ZoomOut: pc.Zoom = pc.Zoom / 1.25; break;
                case PrintingCommand.Zoom100: pc.Zoom = 1.0; break;
                case PrintingCommand.ZoomTo50: pc.Zoom = 0.5; break;
                case PrintingCommand.ZoomTo75: pc.Zoom = 0.75; break;
                case PrintingCommand.ZoomTo150: pc.Zoom = 1.5; break;
                case PrintingCommand.ZoomTo200: pc.Zoom = 2.0; break;
                case PrintingCommand.ZoomTo500: pc.Zoom = 5.0; break;
                case PrintingCommand.ZoomToWhole:
                case PrintingCommand.AutoSize: pc.AutoZoom = true; pc.InvalidatePreview(); break;
                // The stand-in's document is a single page, so paging stays on it.
                case PrintingCommand.FirstPage:
                case PrintingCommand.PreviousPage:
                case PrintingCommand.NextPage:
                case PrintingCommand.LastPage: pc.StartPage = 0; break;
                case PrintingCommand.ZoomToTwoPages:
                case PrintingCommand.ShowFacingPages: pc.Columns = 2; pc.InvalidatePreview(); break;
            }
        }
    }
}
