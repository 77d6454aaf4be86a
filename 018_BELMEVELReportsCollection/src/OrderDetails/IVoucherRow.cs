/*
 * Declares one voucher row of the order-details report: party, stock item, godown and batch, order
 * and balanced quantities, rate, discount, amount and due date, with its own detail lines.
 */
namespace BELMEVEL.Reports.Collection.OrderDetails {
    using System;

    /// <summary>
    /// Deriving from IComparable lets a list of these rows be sorted through CompareTo(object); the
    /// ordering is left to each implementation.
    /// </summary>
    public interface IVoucherRow : IComparable {
        decimal Amount { get; set; }
        decimal BalancedQty { get; set; }
        string BatchName { get; set; }
        int DecimalPlaces { get; set; }
        IDetailRowCollection DetailRows { get; set; }
        decimal Discount { get; set; }
        DateTime DueOn { get; set; }
        string GodownName { get; set; }
        string OrderNo { get; set; }
        decimal OrderQty { get; set; }
        string OrderUnique { get; set; }
        int OverDue { get; set; }
        string PartyName { get; set; }
        decimal Rate { get; set; }
        string StockItemID { get; set; }
        string StockItemName { get; set; }
        string Symbol { get; set; }
        string ToString();
        string TrackingNo { get; set; }
        DateTime VoucherDate { get; set; }
    }
}
