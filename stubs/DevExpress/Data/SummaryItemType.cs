// Stand-in for DevExpress.Data.SummaryItemType (DevExpress.Data): the total a grid column shows.
namespace DevExpress.Data
{
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
}
