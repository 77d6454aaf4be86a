// Stand-in for DevExpress.XtraCharts.EmptyChartText (DevExpress is not served): the text a chart
// shows when it has no series points; stored.
namespace DevExpress.XtraCharts
{
    public class EmptyChartText
    {
        public string Text { get; set; } = "";
    }
}
