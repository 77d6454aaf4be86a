// Stand-in for DevExpress.XtraCharts.Axis (DevExpress.XtraCharts): visibility, range and title of an axis.
namespace DevExpress.XtraCharts
{
    public class Axis
    {
        public bool Visible { get; set; } = true;
        public AxisRange Range { get; } = new AxisRange();
        public AxisTitle Title { get; } = new AxisTitle();
    }
}
