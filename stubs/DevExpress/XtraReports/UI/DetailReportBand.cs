// Stand-in for DevExpress.XtraReports.UI.DetailReportBand (DevExpress.XtraReports): a sub-report
// band with its own bands, data source and nesting level; all stored.
using System.Collections.Generic;

namespace DevExpress.XtraReports.UI
{
    public class DetailReportBand : Band
    {
        public List<Band> Bands { get; } = new List<Band>();
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public int Level { get; set; }
    }
}
