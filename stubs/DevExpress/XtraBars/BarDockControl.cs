// Stand-in for DevExpress.XtraBars.BarDockControl (DevExpress.XtraBars): the strip along one
// side of a form that holds that side's bars.
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class BarDockControl : Panel
    {
        /// <summary>As high (or wide) as the bars it holds; without bars it takes no room.</summary>
        public BarDockControl() { AutoSize = true; AutoSizeMode = AutoSizeMode.GrowAndShrink; }

        public BarManager Manager { get; set; }
    }
}
