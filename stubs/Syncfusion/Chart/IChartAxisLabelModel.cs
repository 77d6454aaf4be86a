// Stand-in for Syncfusion.Windows.Forms.Chart.IChartAxisLabelModel (Syncfusion.Chart): the
// custom labels a chart axis shows, asked for by position.
namespace Syncfusion.Windows.Forms.Chart
{
    public interface IChartAxisLabelModel
    {
        ChartAxisLabel GetLabelAt(int index);
        int Count { get; }
    }
}
