/*
 * Declares one trial-balance column group identified by ColumnID, with debit and credit amounts
 * for opening, transaction and closing, each paired with a percent figure; all are only stored.
 */
namespace BELMEVEL.Reports.Collection.TrialBalance {
    public interface IColGroup {
        decimal ClosingCr { get; set; }
        decimal ClosingCrPercent { get; set; }
        decimal ClosingDr { get; set; }
        decimal ClosingDrPercent { get; set; }
        string ColumnID { get; set; }
        decimal OpeningCr { get; set; }
        decimal OpeningCrPercent { get; set; }
        decimal OpeningDr { get; set; }
        decimal OpeningDrPercent { get; set; }
        string ToString();
        decimal TransactionCr { get; set; }
        decimal TransactionCrPercent { get; set; }
        decimal TransactionDr { get; set; }
        decimal TransactionDrPercent { get; set; }
    }
}
