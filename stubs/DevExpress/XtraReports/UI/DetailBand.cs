// Stand-in for DevExpress.XtraReports.UI.DetailBand (DevExpress.XtraReports): a report band,
// holding the sub-report bands nested in it (stored).
using System.Collections.Generic;

namespace DevExpress.XtraReports.UI
{
    public class DetailBand : Band
    {
        public List<Band> Bands { get; } = new List<Band>();
    }
}
