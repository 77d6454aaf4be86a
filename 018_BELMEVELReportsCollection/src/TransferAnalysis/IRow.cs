/*
 * Declares one stock item line of a transfer analysis: inward and outward quantity, value and
 * effective rate, sums of additional amounts on each side, and the item's Symbol and
 * DecimalPlaces.
 */
namespace BELMEVEL.Reports.Collection.TransferAnalysis {
    public interface IRow {
        int DecimalPlaces { get; set; }
        decimal InEffectiveRate { get; set; }
        decimal InQuantity { get; set; }
        decimal InValue { get; set; }
        decimal OutEffectiveRate { get; set; }
        decimal OutQuantity { get; set; }
        decimal OutValue { get; set; }
        int StockItemID { get; set; }
        string StockItemName { get; set; }
        decimal SumOfInAddlAmount { get; set; }
        decimal SumOfOutAddlAmount { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
