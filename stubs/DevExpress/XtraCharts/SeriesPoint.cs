// Stand-in for DevExpress.XtraCharts.SeriesPoint (DevExpress.XtraCharts): an argument and its value.
namespace DevExpress.XtraCharts
{
    public class SeriesPoint
    {
        public SeriesPoint(object argument, params double[] values) { Argument = argument; Values = values; }

        public object Argument { get; set; }
        public double[] Values { get; set; }
        internal double Value { get { return Values != null && Values.Length > 0 ? Values[0] : 0; } }
    }
}
