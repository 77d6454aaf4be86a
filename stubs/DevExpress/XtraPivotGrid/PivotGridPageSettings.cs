// Stand-in for the page settings of DevExpress.XtraPivotGrid print options
// (DevExpress.XtraPivotGrid): margins and paper used when the pivot grid is printed.
using System.Drawing.Printing;

namespace DevExpress.XtraPivotGrid
{
    public class PivotGridPageSettings
    {
        public Margins Margins { get; set; }

        public PaperKind PaperKind { get; set; }
    }
}
