// Stand-in for DevExpress.XtraBars.BarStaticItemSize (DevExpress.XtraBars): how a static
// item is sized; looks only.
namespace DevExpress.XtraBars
{
    public enum BarStaticItemSize { None, Content, Spring }
}
