// Stand-in for DevExpress.XtraCharts.ViewType (DevExpress.XtraCharts): the kinds of series view.
namespace DevExpress.XtraCharts
{
    public enum ViewType { Bar, Bar3D, Line, Area, Pie, Point }
}
