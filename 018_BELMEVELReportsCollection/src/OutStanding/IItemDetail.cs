/*
 * Declares one item line of the outstanding report: item name, quantity, rate and amount, with the
 * Symbol and DecimalPlaces carried alongside.
 */
namespace BELMEVEL.Reports.Collection.OutStanding {
    public interface IItemDetail {
        decimal Amount { get; set; }
        int DecimalPlaces { get; set; }
        string ItemName { get; set; }
        decimal Quantity { get; set; }
        decimal Rate { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
