// Stand-in for DevExpress.XtraReports.UI.Band (DevExpress.XtraReports): a horizontal section
// of a report holding elements.
namespace DevExpress.XtraReports.UI
{
    public class Band : XRControl
    {
        /// <summary>The band's height (its HeightF, in the band's units).</summary>
        public int Height { get { return (int)HeightF; } set { HeightF = value; } }
    }
}
