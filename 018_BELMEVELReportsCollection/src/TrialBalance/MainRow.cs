using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.TrialBalance
{
    [Serializable]
    public class MainRow : IMainRow
    {
        #region Variables
        private IRowCollection mRows;
        private decimal mOpeningDrTotal;
        private decimal mOpeningCrTotal;
        private decimal mClosingDrTotal;
        private decimal mClosingCrTotal;
        /// <summary>
        /// Unlike the other totals, these two start at an explicit zero; decimal fields default to
        /// zero anyway.
        /// </summary>
        private decimal mTransactionDrTotal = 0;
        private decimal mTransactionCrTotal = 0;
        #endregion

        #region Public properties
        /// <summary>
        /// Collection under a ledger group(Not Under any Account Group)
        /// </summary>
        public IRowCollection Rows
        {
            get { return mRows; }
            set { mRows = value; }
        }
        /// <summary>
        /// Total of transaction(Credit) Amount of ledgers not under any group
        /// </summary>
        public decimal TransactionCrTotal
        {
            get { return mTransactionCrTotal; }
            set { mTransactionCrTotal = value; }
        }
        /// <summary>
        /// Total of transaction(Debit) Amount of ledgers not under any group
        /// </summary>
        public decimal TransactionDrTotal
        {
            get { return mTransactionDrTotal; }
            set { mTransactionDrTotal = value; }
        }
        /// <summary>
        /// Total of closing (Credit) balance of ledgers not under any group
        /// </summary>
        public decimal ClosingCrTotal
        {
            get { return mClosingCrTotal; }
            set { mClosingCrTotal = value; }
        }

        public decimal ClosingDrTotal
        {
            get { return mClosingDrTotal; }
            set { mClosingDrTotal = value; }
        }
        /// <summary>
        /// Total of opening(Credit) balance of ledgers not under any group
        /// </summary>
        public decimal OpeningCrTotal
        {
            get { return mOpeningCrTotal; }
            set { mOpeningCrTotal = value; }
        }
        /// <summary>
        /// Total of opening(Debit) balance of ledgers not under any group
        /// </summary>
        public decimal OpeningDrTotal
        {
            get { return mOpeningDrTotal; }
            set { mOpeningDrTotal = value; }
        }
        #endregion

        #region ToString
        /// <summary>
        /// Rows must be set before this runs; a null collection makes the foreach throw.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);
            s.Append("<MainRow>");

            s.Append("<Rows>");

            // The loop reads the backing field, which holds the same collection the Rows property
            // returns.
            foreach (IRow item in this.mRows)
                s.Append(item.ToString());

            s.Append("</Rows>");

            s.Append("<TransactionCrTotal>" + this.TransactionCrTotal.ToString() + "</TransactionCrTotal>");
            s.Append("<TransactionDrTotal>" + this.TransactionDrTotal.ToString() + "</TransactionDrTotal>");
            s.Append("<ClosingCrTotal>" + this.ClosingCrTotal.ToString() + "</ClosingCrTotal>");
            s.Append("<ClosingDrTotal>" + this.ClosingDrTotal.ToString() + "</ClosingDrTotal>");
            s.Append("<OpeningCrTotal>" + this.OpeningCrTotal.ToString() + "</OpeningCrTotal>");
            s.Append("<OpeningDrTotal>" + this.OpeningDrTotal.ToString() + "</OpeningDrTotal>");

            s.Append("</MainRow>");
            return s.ToString();
        }
        #endregion
    }
}
