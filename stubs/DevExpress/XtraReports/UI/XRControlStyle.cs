// Stand-in for DevExpress.XtraReports.UI.XRControlStyle (DevExpress.XtraReports): a named
// style of report elements; looks only, stored.
namespace DevExpress.XtraReports.UI
{
    public class XRControlStyle : System.ComponentModel.Component
    {
        public string Name { get; set; }
    }
}
