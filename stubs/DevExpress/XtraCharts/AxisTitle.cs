// Stand-in for DevExpress.XtraCharts.AxisTitle (DevExpress.XtraCharts): an axis' title, stored.
using DevExpress.Utils;

namespace DevExpress.XtraCharts
{
    public class AxisTitle
    {
        public string Text { get; set; } = "";
        public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default;
    }
}
