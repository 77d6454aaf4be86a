/*
 * Declares one pending sale line: ledger, item, godown and batch, initial and pending quantities,
 * rate and amount, with tracking fields and its own detail lines.
 */
namespace BELMEVEL.Reports.Collection.SalePending {
    using System;

    public interface IVoucherRow {
        decimal Amount { get; set; }
        string BatchName { get; set; }
        int DecimalPlaces { get; set; }
        /// <summary>
        /// DetailRows is typed to the concrete DetailRowCollection, since IDetailRowCollection
        /// declares no list members.
        /// </summary>
        DetailRowCollection DetailRows { get; set; }
        string GodownName { get; set; }
        decimal InitialQuantity { get; set; }
        string ItemName { get; set; }
        string LedgerName { get; set; }
        decimal PendingQty { get; set; }
        decimal Rate { get; set; }
        int StockItemID { get; set; }
        string Symbol { get; set; }
        string ToString();
        string TrackingGodownBatch { get; set; }
        string TrackingNo { get; set; }
        DateTime VoucherDate { get; set; }
    }
}
