using System;

namespace BELMEVEL.Reports.Collection.DayBook
{
    /// <summary>
    /// Text layout of the day book's ledger rows.
    /// </summary>
    internal static class LedgerData
    {
        /// <summary>
        /// The ledger's name, opening balance and debit and credit totals on one line.
        /// </summary>
        public static string RowToString(ILedgerRow row)
        {
            return String.Format("LedgerName:{0},OpeningBalance:{1},TotalAmountDr:{2},TotalAmountCr:{3}",
                row.LedgerName, row.OpeningBalance, row.TotalAmountDr, row.TotalAmountCr);
        }
    }
}
