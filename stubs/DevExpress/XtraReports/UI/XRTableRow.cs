// Stand-in for DevExpress.XtraReports.UI.XRTableRow (DevExpress.XtraReports): a row of cells.
using System.Collections.Generic;

namespace DevExpress.XtraReports.UI
{
    public class XRTableRow : XRControl
    {
        public List<XRTableCell> Cells { get; } = new List<XRTableCell>();
    }
}
