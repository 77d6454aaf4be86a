// Stand-in for DevExpress.XtraPrinting.Preview.ZoomBarEditItem (DevExpress.XtraPrinting): the
// zoom box of a print preview toolbar.
namespace DevExpress.XtraPrinting.Preview
{
    public class ZoomBarEditItem : DevExpress.XtraBars.BarEditItem
    {
    }
}
