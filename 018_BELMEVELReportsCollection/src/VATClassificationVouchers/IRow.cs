/*
 * Declares one voucher under a VAT classification: party and TinNo, voucher number, type and date,
 * debit and credit amounts, assessable value and VAT, and nested rows; IComparable allows a
 * default sort.
 */
namespace BELMEVEL.Reports.Collection.VATClassificationVouchers {
    using System;

    public interface IRow : IComparable {
        decimal AssessableValue { get; set; }
        decimal CrAmount { get; set; }
        decimal DrAmount { get; set; }
        string PartyName { get; set; }
        IRowCollection Rows { get; set; }
        string TinNo { get; set; }
        string ToString();
        decimal VatAmount { get; set; }
        DateTime VoucherDate { get; set; }
        string VoucherNo { get; set; }
        int VouchersID { get; set; }
        string VoucherType { get; set; }
    }
}
