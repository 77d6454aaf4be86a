/*
 * Declares one voucher behind an outstanding entry: id, number, type, date, amount and currency
 * symbol, its item quantities, and the flags UseForGainLoss and UseForCompound.
 */
namespace BELMEVEL.Reports.Collection.OutStanding {
    using System;

    public interface IVoucherDetail {
        decimal Amount { get; set; }
        string CurrencySymbol { get; set; }
        ItemDetailCollection QuantityDetails { get; set; }
        string ToString();
        DateTime VoucherDate { get; set; }
        int VoucherID { get; set; }
        string VoucherNo { get; set; }
        string VoucherType { get; set; }
        bool UseForGainLoss { get; set; }
        bool UseForCompound { get; set; }
    }
}
