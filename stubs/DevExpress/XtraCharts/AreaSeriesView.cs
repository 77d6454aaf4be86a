// Stand-in for DevExpress.XtraCharts.AreaSeriesView (DevExpress.XtraCharts): the series is drawn as a filled area.
namespace DevExpress.XtraCharts
{
    public class AreaSeriesView : SeriesViewBase
    {
    }
}
