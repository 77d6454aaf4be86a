// Stand-in for DevExpress.XtraReports.UI.XRControl (DevExpress.XtraReports): an element of a
// report layout with its name and text.
namespace DevExpress.XtraReports.UI
{
    public class XRControl : System.ComponentModel.Component
    {
        public string Name { get; set; }

        public string Text { get; set; }
    }
}
