/*
 * Describes one row with dates, day counts, an amount and voucher identifiers, and nests two child
 * lists. RowDetails is a collection of further ILedgerPaymentRow items; RowItemDetails holds item
 * detail rows. Because RowDetails refers back to this type, rows can form a tree of any depth.
 */
using System;

namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
	#region Interface
    public interface ILedgerPaymentRow
    {
        decimal Amount { get; set; }
        DateTime BillDate { get; set; }
        DateTime ClearedDate { get; set; }
        int Days { get; set; }
        DateTime Dueon { get; set; }
        string Name { get; set; }
        int OverDueDays { get; set; }
        ILedgerPaymentRowCollection RowDetails { get; set; }
        ILedgerItemDetailsRowCollection RowItemDetails { get; set; }
        string ToString();
        string VoucherNo { get; set; }
        int VouchersID { get; set; }

    }
	#endregion
}
