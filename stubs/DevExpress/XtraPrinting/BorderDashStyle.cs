// Stand-in for DevExpress.XtraPrinting.BorderDashStyle (DevExpress.Printing): how a report
// element's border is dashed.
namespace DevExpress.XtraPrinting
{
    public enum BorderDashStyle
    {
        Solid, Dash, Dot, DashDot, DashDotDot, Double
    }
}
