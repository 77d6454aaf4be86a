// Stand-in for DevExpress.XtraCharts.ScaleType (DevExpress.XtraCharts): how arguments are scaled.
namespace DevExpress.XtraCharts
{
    public enum ScaleType { Qualitative, Numerical, DateTime, Auto }
}
