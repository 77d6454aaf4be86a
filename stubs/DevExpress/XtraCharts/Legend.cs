// Stand-in for DevExpress.XtraCharts.Legend (DevExpress.XtraCharts): whether and where the series
// names are listed (the chart draws a visible legend at its right).
namespace DevExpress.XtraCharts
{
    public class Legend
    {
        public bool Visible { get; set; } = true;
        public LegendAlignmentHorizontal AlignmentHorizontal { get; set; } = LegendAlignmentHorizontal.RightOutside;
        public LegendAlignmentVertical AlignmentVertical { get; set; } = LegendAlignmentVertical.Top;
    }
}
