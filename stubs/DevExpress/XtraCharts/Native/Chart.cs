// Stand-in for DevExpress.XtraCharts.Native.Chart (DevExpress.XtraCharts): the chart model behind
// a ChartControl; nothing of it is used.
namespace DevExpress.XtraCharts.Native
{
    public class Chart
    {
    }
}
