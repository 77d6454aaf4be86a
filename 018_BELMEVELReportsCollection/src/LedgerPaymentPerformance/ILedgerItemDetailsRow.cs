/*
 * Holds one item name, its decimal Quantity and Rate, and a Symbol string.
 */
namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
	#region Interface
    public interface ILedgerItemDetailsRow
    {
        string ItemName { get; set; }
        decimal Quantity { get; set; }
        decimal Rate { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
	#endregion
}
