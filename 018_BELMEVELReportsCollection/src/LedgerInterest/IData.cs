/*
 * Holds a ledger name, its IRowCollection of rows and a decimal TotalInterest.
 */
namespace BELMEVEL.Reports.Collection.LedgerInterest
{
	#region Interface
    public interface IData
    {
        string LedgerName { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
        decimal TotalInterest { get; set; }

    }
	#endregion
}
