// Stand-in for DevExpress.XtraReports.UI.XRControlScripts (DevExpress.XtraReports): the names of
// script handlers of a report element; stored.
namespace DevExpress.XtraReports.UI
{
    public class XRControlScripts
    {
        public string OnBeforePrint { get; set; }
    }
}
