// Stand-in for Syncfusion.Windows.Forms.Chart.ChartAxisLabel (Syncfusion.Chart): one label of a
// chart axis, its text and the value it stands for.
namespace Syncfusion.Windows.Forms.Chart
{
    public class ChartAxisLabel
    {
        public ChartAxisLabel() { }
        public ChartAxisLabel(string text, double doubleValue) { Text = text; DoubleValue = doubleValue; }
        public string Text { get; set; }
        public double DoubleValue { get; set; }
    }
}
