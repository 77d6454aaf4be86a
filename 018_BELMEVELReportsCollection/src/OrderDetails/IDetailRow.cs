/*
 * Declares one detail line of the order-details report: a voucher's id, number and date, its order
 * number, quantity and rate, plus a Symbol and DecimalPlaces.
 */
namespace BELMEVEL.Reports.Collection.OrderDetails {
    using System;

    public interface IDetailRow {
        string Abbr { get; set; }
        int DecimalPlaces { get; set; }
        string OrderNo { get; set; }
        decimal Quantity { get; set; }
        decimal Rate { get; set; }
        string Symbol { get; set; }
        string ToString();
        DateTime VoucherDate { get; set; }
        string VoucherNo { get; set; }
        int VouchersId { get; set; }
    }
}
