/*
 * Declares one service-tax voucher line: party, address, category and reference, voucher amount,
 * assessable bill and revised values, service tax and cess with their payables, total payable, an
 * OverDue count and detail lines.
 */
namespace BELMEVEL.Reports.Collection.ServiceTaxPayables {
    using System;

    /// <summary>
    /// IComparable lets these rows go through a default sort; the order comes from each
    /// implementation.
    /// </summary>
    public interface IVoucherRow : IComparable {
        decimal AssessableBillValue { get; set; }
        decimal AssessbleRevisedValue { get; set; }
        string CategoryName { get; set; }
        decimal Cess { get; set; }
        decimal CessPayable { get; set; }
        int DecimalPlaces { get; set; }
        IDetailRowCollection DetailRows { get; set; }
        int OverDue { get; set; }
        string PartyAddress { get; set; }
        string PartyName { get; set; }
        string RefNo { get; set; }
        decimal ServiceTax { get; set; }
        decimal ServiceTaxPayable { get; set; }
        string ToString();
        decimal TotalPayable { get; set; }
        decimal VocAmount { get; set; }
        DateTime VoucherDate { get; set; }
        int VouchersID { get; set; }
    }
}
