// Stand-in for DevExpress.XtraCharts.LineSeriesView (DevExpress.XtraCharts): the series is drawn as a line.
namespace DevExpress.XtraCharts
{
    public class LineSeriesView : SeriesViewBase
    {
    }
}
