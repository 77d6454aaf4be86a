// Stand-in for DevExpress.XtraCharts.XYDiagram (DevExpress.XtraCharts): a diagram with X and Y
// axes (drawn when visible) and margins (stored).
using System.ComponentModel;

namespace DevExpress.XtraCharts
{
    public class XYDiagram : ISupportInitialize
    {
        public Axis AxisX { get; } = new Axis();
        public Axis AxisY { get; } = new Axis();
        public RectangleIndents Margins { get; } = new RectangleIndents();

        public void BeginInit() { }
        public void EndInit() { }
    }
}
