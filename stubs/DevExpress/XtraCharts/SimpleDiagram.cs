// Stand-in for DevExpress.XtraCharts.SimpleDiagram (DevExpress.XtraCharts): the axis-less diagram of pies.
using System.ComponentModel;

namespace DevExpress.XtraCharts
{
    public class SimpleDiagram : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
