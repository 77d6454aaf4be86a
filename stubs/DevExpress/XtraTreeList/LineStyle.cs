// Stand-in for DevExpress.XtraTreeList.LineStyle (DevExpress.XtraTreeList): how tree lines are drawn.
namespace DevExpress.XtraTreeList
{
    public enum LineStyle
    {
        None, Percent50, Solid, Dark, Light, Wide, Large
    }
}
