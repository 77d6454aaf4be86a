// Stand-in for DevExpress.XtraBars.BarStaticItem (DevExpress.XtraBars): a text item of a bar
// (status text); its entry shows the caption.
namespace DevExpress.XtraBars
{
    public class BarStaticItem : BarItem
    {
        public int Width { get; set; }
    }
}
