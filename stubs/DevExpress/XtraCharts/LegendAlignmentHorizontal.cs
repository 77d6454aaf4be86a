// Stand-in for DevExpress.XtraCharts.LegendAlignmentHorizontal (DevExpress.XtraCharts).
namespace DevExpress.XtraCharts
{
    public enum LegendAlignmentHorizontal { LeftOutside, Left, Center, Right, RightOutside }
}
