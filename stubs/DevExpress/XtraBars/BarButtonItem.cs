// Stand-in for DevExpress.XtraBars.BarButtonItem (DevExpress.XtraBars): a command item.
namespace DevExpress.XtraBars
{
    public class BarButtonItem : BarItem
    {
        public string Description { get; set; }
        public int GroupIndex { get; set; }
    }
}
