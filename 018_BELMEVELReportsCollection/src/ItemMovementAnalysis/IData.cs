/*
 * Holds four separate IRowCollection lists alongside the item's integer ID, its name, a Symbol
 * string and an integer DecimalPlaces.
 */
namespace BELMEVEL.Reports.Collection.ItemMovementAnalysis
{
	#region Interface
    public interface IData
    {
        IRowCollection Buyers { get; set; }
        IRowCollection Consumption { get; set; }
        int DecimalPlaces { get; set; }
        IRowCollection Production { get; set; }
        int StockItemID { get; set; }
        string StockItemName { get; set; }
        IRowCollection Suppliers { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
	#endregion
}
