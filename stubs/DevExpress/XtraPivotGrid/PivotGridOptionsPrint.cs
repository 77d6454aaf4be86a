// Stand-in for DevExpress.XtraPivotGrid.PivotGridOptionsPrint (DevExpress.XtraPivotGrid):
// print settings of a pivot grid; looks only, stored.
using DevExpress.Utils;

namespace DevExpress.XtraPivotGrid
{
    public class PivotGridOptionsPrint
    {
        private readonly PivotGridPageSettings pageSettings = new PivotGridPageSettings();

        public DefaultBoolean PrintDesktopColors { get; set; }

        public PivotGridPageSettings PageSettings { get { return pageSettings; } }
    }
}
