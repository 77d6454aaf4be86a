/*
 * Declares a row of the outstanding report holding its VoucherRowDetail list, an OnAccounts
 * voucher row, totals for opening, pending, post-dated and final amounts each with a Sub
 * counterpart, and AgingTotal.
 */
namespace BELMEVEL.Reports.Collection.OutStanding {
    public interface IOutStandingRow {
        decimal AgingTotal { get; set; }
        decimal FinalTotal { get; set; }
        VoucherRow OnAccounts { get; set; }
        decimal OpeningTotal { get; set; }
        decimal PendingTotal { get; set; }
        decimal PostDatedTotal { get; set; }
        decimal SubFinal { get; set; }
        decimal SubOpening { get; set; }
        decimal SubPending { get; set; }
        decimal SubPostDated { get; set; }
        string ToString();
        VoucherRowCollection VoucherRowDetail { get; set; }
    }
}
