// Stand-in for DevExpress.XtraCharts.PointSeriesView (DevExpress.XtraCharts): the series is drawn as points.
namespace DevExpress.XtraCharts
{
    public class PointSeriesView : SeriesViewBase
    {
    }
}
