// Stand-in for DevExpress.XtraCharts.SeriesPointCollection (DevExpress.XtraCharts).
using System.Collections.ObjectModel;

namespace DevExpress.XtraCharts
{
    public class SeriesPointCollection : Collection<SeriesPoint>
    {
    }
}
