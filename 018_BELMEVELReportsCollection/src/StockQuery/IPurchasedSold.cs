/*
 * Declares one purchase or sale record: ledger, date, quantity, rate and Symbol; IStockQueryRow
 * uses it for both LastPurchasedOn and LastSoldOn.
 */
namespace BELMEVEL.Reports.Collection.StockQuery {
    using System;

    public interface IPurchasedSold {
        string Ledgername { get; set; }
        decimal Quantity { get; set; }
        decimal Rate { get; set; }
        string Symbol { get; set; }
        string ToString();
        DateTime VoucherDate { get; set; }
    }
}
