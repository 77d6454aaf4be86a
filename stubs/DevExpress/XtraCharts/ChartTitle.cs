// Stand-in for DevExpress.XtraCharts.ChartTitle (DevExpress.XtraCharts): a title drawn above the chart.
namespace DevExpress.XtraCharts
{
    public class ChartTitle
    {
        public string Text { get; set; } = "";
        public bool Visible { get; set; } = true;
    }
}
