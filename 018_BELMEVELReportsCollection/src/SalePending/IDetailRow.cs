/*
 * Declares one detail line of the sale-pending report; unlike the order-details detail row,
 * VouchersId here is a string and there is no OrderNo.
 */
namespace BELMEVEL.Reports.Collection.SalePending {
    using System;

    public interface IDetailRow {
        string Abbr { get; set; }
        int DecimalPlaces { get; set; }
        decimal Quantity { get; set; }
        decimal Rate { get; set; }
        string Symbol { get; set; }
        string ToString();
        DateTime VoucherDate { get; set; }
        string VoucherNo { get; set; }
        string VouchersId { get; set; }
    }
}
