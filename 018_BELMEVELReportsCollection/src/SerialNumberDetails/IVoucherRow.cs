/*
 * Declares one serial-number line: the voucher it came from, serial number and bar code, item,
 * godown, batch, party and address, amount, discount and rate, and warranty period, status and
 * expiration date.
 */
namespace BELMEVEL.Reports.Collection.SerialNumberDetails {
    using System;

    public interface IVoucherRow {
        DateTime VoucherDate { get; set; }
        string WarrantyStatus { get; set; }
        string WarrantyPeriod { get; set; }
        DateTime WarrantyExpirationDate { get; set; }
        int VoucherID { get; set; }
        string VoucherNo { get; set; }
        string Narration { get; set; }
        string VoucherType { get; set; }
        string Symbol { get; set; }
        string SerialNumber { get; set; }
        string BarCode { get; set; }
        string ItemName { get; set; }
        string GodownName { get; set; }
        string BatchName { get; set; }
        string PartyName { get; set; }
        string Address { get; set; }
        decimal Amount { get; set; }
        decimal Discount { get; set; }
        decimal Rate { get; set; }
        string ToString();
        /// <summary>
        /// CompareTo is declared directly and the interface does not derive from IComparable, so
        /// code that casts a row to IComparable depends on the implementing class listing it.
        /// </summary>
        int CompareTo(object obj);
    }
}
