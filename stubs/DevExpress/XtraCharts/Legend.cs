// Stand-in for DevExpress.XtraCharts.Legend (DevExpress.XtraCharts): whether and where the series
// names are listed (the chart draws a visible legend at its right).
namespace DevExpress.XtraCharts
{
    public class Legend
    {
        public RectangularBorder Border { get; } = new RectangularBorder();
        public System.Drawing.Font Font { get; set; }
        public System.Drawing.Color TextColor { get; set; }
        public bool Visible { get; set; } = true;
        public LegendAlignmentHorizontal AlignmentHorizontal { get; set; } = LegendAlignmentHorizontal.RightOutside;
        public LegendAlignmentVertical AlignmentVertical { get; set; } = LegendAlignmentVertical.Top;
    }
}
