/*
 * Declares one bill line of the outstanding report, keyed by VoucherID and RefernceNo, with bill
 * and voucher dates, Cr_Period, opening, pending, post-dated and final amounts, aging figures and
 * forex gain or loss.
 */
namespace BELMEVEL.Reports.Collection.OutStanding {
    using System;

    public interface IVoucherRow : IComparable {
        decimal AgingAmount { get; set; }
        int AgingColumn { get; set; }
        DateTime BillDate { get; set; }
        DateTime Cr_Period { get; set; }
        decimal Final { get; set; }
        decimal ForexGainLoss { get; set; }
        string LedgerName { get; set; }
        /// <summary>
        /// OnAccountDetails and VoucherDetails are concrete VoucherDetailCollection lists, so an
        /// implementation must hold that class rather than any IVoucherDetailCollection.
        /// </summary>
        VoucherDetailCollection OnAccountDetails { get; set; }
        decimal Opening { get; set; }
        decimal Pending { get; set; }
        decimal PostDated { get; set; }
        string RefernceNo { get; set; }
        string Symbol { get; set; }
        string ToString();
        int TotalDays { get; set; }
        DateTime VoucherDate { get; set; }
        VoucherDetailCollection VoucherDetails { get; set; }
        int VoucherID { get; set; }
    }
}
