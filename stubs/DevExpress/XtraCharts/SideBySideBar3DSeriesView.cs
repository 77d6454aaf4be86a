// Stand-in for DevExpress.XtraCharts.SideBySideBar3DSeriesView (DevExpress.XtraCharts): the series is drawn as side-by-side bars (drawn flat).
namespace DevExpress.XtraCharts
{
    public class SideBySideBar3DSeriesView : SeriesViewBase
    {
    }
}
