// Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewBarItem (DevExpress.XtraPrinting):
// a print preview toolbar button; clicking it carries out its Command.
namespace DevExpress.XtraPrinting.Preview
{
    public class PrintPreviewBarItem : DevExpress.XtraBars.BarButtonItem
    {
        public PrintingCommand Command { get; set; }

        protected internal override void OnClick()
        {
            base.OnClick();
            PrintBarManager m = Manager as PrintBarManager;
            if (m != null) m.Execute(Command);
        }
    }
}
