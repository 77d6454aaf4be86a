// Stand-in for DevExpress.XtraCharts.LegendAlignmentVertical (DevExpress.XtraCharts).
namespace DevExpress.XtraCharts
{
    public enum LegendAlignmentVertical { TopOutside, Top, Center, Bottom, BottomOutside }
}
