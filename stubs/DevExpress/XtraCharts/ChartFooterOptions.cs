// Stand-in for the footer settings of DevExpress.XtraCharts.ChartControl (DevExpress.XtraCharts):
// the footer text; stored.
namespace DevExpress.XtraCharts
{
    public class ChartFooterOptions
    {
        public string Text { get; set; }
    }
}
