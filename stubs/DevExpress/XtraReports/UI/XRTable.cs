// Stand-in for DevExpress.XtraReports.UI.XRTable (DevExpress.XtraReports): a table of rows.
using System.Collections.Generic;

namespace DevExpress.XtraReports.UI
{
    public class XRTable : XRControl
    {
        public List<XRTableRow> Rows { get; } = new List<XRTableRow>();
    }
}
