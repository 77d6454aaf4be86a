// Stand-in for DevExpress.XtraReports.UI.Band (DevExpress.XtraReports): a horizontal section
// of a report holding elements.
namespace DevExpress.XtraReports.UI
{
    public class Band : XRControl
    {
        /// <summary>The band's height; stored.</summary>
        public int Height { get; set; }
    }
}
