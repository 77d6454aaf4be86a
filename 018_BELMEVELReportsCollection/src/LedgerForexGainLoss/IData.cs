/*
 * Declares no access modifier, so the interface is internal and can be used only inside its own
 * assembly. It holds decimal figures, a currency symbol and a ledger name, with no nested rows.
 */
namespace BELMEVEL.Reports.Collection.LedgerForexGainLoss
{
	#region Interface
    interface IData
    {
        decimal ForexGainLossAdjusted { get; set; }
        decimal ClosingBalanceAtCurrentRate { get; set; }
        decimal ClosingBalanceAtTransactedRate { get; set; }
        decimal ForexGainLoss { get; set; }
        decimal ExchangeRate { get; set; }
        decimal ForexAmount { get; set; }
        string CurrencySymbol { get; set; }
        string LedgerName { get; set; }     
        string ToString();
    }
	#endregion
}
