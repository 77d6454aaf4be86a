// Stand-in for DevExpress.XtraReports.ScriptsSource (DevExpress.XtraReports): where a report's
// scripts come from.
namespace DevExpress.XtraReports
{
    public enum ScriptsSource
    {
        None, Code, Scripts
    }
}
