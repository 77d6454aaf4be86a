// Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewSubItem (DevExpress.XtraPrinting):
// a print preview menu (File, View...).
namespace DevExpress.XtraPrinting.Preview
{
    public class PrintPreviewSubItem : DevExpress.XtraBars.BarSubItem
    {
    }
}
