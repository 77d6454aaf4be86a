// Stand-in for DevExpress.Utils.FormatType (DevExpress.Utils).
namespace DevExpress.Utils
{
    public enum FormatType { None, Numeric, DateTime, Custom }
}
