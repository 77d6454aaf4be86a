/*
 * Top level of a trial balance: the row tree plus debit and credit totals for opening, transaction
 * and closing amounts.
 */
namespace BELMEVEL.Reports.Collection.TrialBalance {
    public interface IMainRow {
        decimal ClosingCrTotal { get; set; }
        decimal ClosingDrTotal { get; set; }
        decimal OpeningCrTotal { get; set; }
        decimal OpeningDrTotal { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
        decimal TransactionCrTotal { get; set; }
        decimal TransactionDrTotal { get; set; }
    }
}
