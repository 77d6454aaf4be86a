// Stand-in for DevExpress.XtraCharts.SideBySideBarSeriesView (DevExpress.XtraCharts): the series is drawn as side-by-side bars.
namespace DevExpress.XtraCharts
{
    public class SideBySideBarSeriesView : SeriesViewBase
    {
    }
}
