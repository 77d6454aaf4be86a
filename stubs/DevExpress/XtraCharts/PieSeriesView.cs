// Stand-in for DevExpress.XtraCharts.PieSeriesView (DevExpress.XtraCharts): the series is drawn as a pie.
namespace DevExpress.XtraCharts
{
    public class PieSeriesView : SeriesViewBase
    {
    }
}
