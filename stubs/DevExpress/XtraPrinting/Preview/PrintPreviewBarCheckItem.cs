// Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem (DevExpress.XtraPrinting):
// a print preview toggle (zoom levels, page layouts); clicking it carries out its Command.
namespace DevExpress.XtraPrinting.Preview
{
    public class PrintPreviewBarCheckItem : DevExpress.XtraBars.BarCheckItem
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
