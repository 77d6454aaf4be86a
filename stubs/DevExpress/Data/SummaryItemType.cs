// Stand-in for DevExpress.Data.SummaryItemType (DevExpress.Data).
namespace DevExpress.Data
{
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
}
