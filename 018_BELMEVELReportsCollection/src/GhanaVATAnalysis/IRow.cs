/*
 * Describes one row with voucher identity fields, the same five decimal amounts that IData
 * carries, and an IsEECParty flag. It extends IComparable, so a list of rows can be ordered with
 * Sort; the implementing class decides which field the order uses.
 */
using System;

namespace BELMEVEL.Reports.Collection.GhanaVATAnalysis
{
	#region Interface
    public interface IRow : IComparable
    {
        int VouchersID { get; set; }
        DateTime VoucherDate { get; set; }
        string PartyName { get; set; }
        string VATRegnNumber { get; set; }
        string VoucherType { get; set; }
        string VoucherNumber { get; set; }
        decimal VATApplicableValue { get; set; }
        decimal VATNotApplicableValue { get; set; }
        decimal VATCharged { get; set; }
        decimal TotalInvoiceValue { get; set; }
        decimal ECVATCalculated { get; set; }
        bool IsEECParty { get; set; }
        string ToString();
    }
	#endregion
}
