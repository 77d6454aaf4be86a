// Stand-in for DevExpress.XtraCharts.AxisRange (DevExpress.XtraCharts): an axis' limits, stored.
namespace DevExpress.XtraCharts
{
    public class AxisRange
    {
        public string MinValueSerializable { get; set; }
        public string MaxValueSerializable { get; set; }
    }
}
