/*
 * Declares one service-tax detail line by voucher id, number, date and order number; Amount is a
 * double, unlike the decimal amounts elsewhere here.
 */
namespace BELMEVEL.Reports.Collection.ServiceTaxPayables {
    using System;

    public interface IDetailRow {
        string Abbr { get; set; }
        double Amount { get; set; }
        string OrderNo { get; set; }
        string ToString();
        DateTime VoucherDate { get; set; }
        string VoucherNo { get; set; }
        int VouchersId { get; set; }
    }
}
