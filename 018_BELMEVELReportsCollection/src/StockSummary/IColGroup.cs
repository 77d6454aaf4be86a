/*
 * Declares one stock-summary column group, identified by ID and ColumnID, with Opening, Inward,
 * Outward, Consumption, OtherTransfers and Closing figures, each a concrete Column.
 */
namespace BELMEVEL.Reports.Collection.StockSummary {
    public interface IColGroup {
        Column Closing { get; set; }
        string ColumnID { get; set; }
        Column Consumption { get; set; }
        int ID { get; set; }
        Column Inward { get; set; }
        Column Opening { get; set; }
        Column OtherTransfers { get; set; }
        Column Outward { get; set; }
        string ToString();
    }
}
