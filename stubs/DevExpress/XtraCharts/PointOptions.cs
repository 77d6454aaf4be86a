// Stand-in for DevExpress.XtraCharts.PointOptions (DevExpress.XtraCharts): how point labels are
// formatted; stored.
namespace DevExpress.XtraCharts
{
    public class PointOptions
    {
        public string Pattern { get; set; }
    }
}
