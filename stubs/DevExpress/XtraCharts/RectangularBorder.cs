// Stand-in for DevExpress.XtraCharts.RectangularBorder (DevExpress.XtraCharts): the border of a
// chart element; look-only, stored.
using System.Drawing;

namespace DevExpress.XtraCharts
{
    public class RectangularBorder
    {
        public Color Color { get; set; }
        public bool Visible { get; set; } = true;
    }
}
