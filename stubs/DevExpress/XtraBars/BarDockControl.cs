// Stand-in for DevExpress.XtraBars.BarDockControl (DevExpress.XtraBars): the strip along one
// side of a form that holds that side's bars.
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class BarDockControl : Panel
    {
        public BarManager Manager { get; set; }
    }
}
