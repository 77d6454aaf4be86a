/*
 * Holds decimal and day-count totals together with RowDetails, which is typed as the concrete
 * LedgerPaymentRowCollection class rather than the matching interface.
 */
namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
	#region Interface
    public interface IOtherLedgerDetailsRow
    {
        decimal ClosingBalance { get; set; }
        int Days { get; set; }
        decimal ForexGainLoss { get; set; }
        LedgerPaymentRowCollection RowDetails { get; set; }
        string ToString();
        int TotalDays { get; set; }
        int TotalOverDueDays { get; set; }
        decimal TotalSales { get; set; }

    }
	#endregion
}
