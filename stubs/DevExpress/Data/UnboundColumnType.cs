// Stand-in for DevExpress.Data.UnboundColumnType (DevExpress.Data): the value type of a grid
// column whose values code supplies.
namespace DevExpress.Data
{
    public enum UnboundColumnType { Bound, Integer, Decimal, DateTime, String, Boolean, Object }
}
