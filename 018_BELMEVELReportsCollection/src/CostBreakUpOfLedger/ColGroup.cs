/*
 * Holds one column's figures for a cost break-up of a ledger: opening, transaction and closing
 * amounts split into debit and credit, matching percentages, and inward and outward figures. Each
 * value is a plain field with a get/set property, so nothing is computed or checked here. The
 * caller fills the object, and ToString writes out the ColumnID and the opening and transaction
 * debit/credit figures.
 */
using System;

namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
    [Serializable]
    public class ColGroup : IColGroup
    {

        /// <summary>
        /// The ColumnID identifies which report column these figures belong to. It stays null until
        /// set.
        /// </summary>
        string mColumnID;
        /// <summary>
        /// The debit and credit amounts are kept as separate non-negative-by-convention fields
        /// rather than one signed balance. They start at 0, and closing is not derived from opening
        /// plus transactions here.
        /// </summary>
        decimal mOpeningDr;
        decimal mOpeningCr;
        decimal mClosingDr;
        decimal mClosingCr;
        decimal mTransactionDr;
        decimal mTransactionCr;
        /// <summary>
        /// The percentages are stored as given. This class never computes them from the amounts, so
        /// a caller that changes an amount must also update the matching percent.
        /// </summary>
        decimal mOpeningDrPercent;
        decimal mOpeningCrPercent;
        decimal mClosingDrPercent;
        decimal mClosingCrPercent;
        decimal mTransactionDrPercent;
        decimal mTransactionCrPercent;
        /// <summary>
        /// The inward and outward figures for the opening, transaction and closing stages are plain
        /// values. Nothing here ties them to the Dr/Cr amounts.
        /// </summary>
        decimal mOpeningInward;
        decimal mOpeningOutward;
        decimal mTransactionInward;
        decimal mTransactionOutward;
        decimal mClosingInward;
        decimal mClosingOutward;


        #region Properties
        public string ColumnID
        {
            get { return mColumnID; }
            set { mColumnID = value; }
        }


        public decimal TransactionCr
        {
            get { return mTransactionCr; }
            set { mTransactionCr = value; }
        }
        public decimal TransactionDr
        {
            get { return mTransactionDr; }
            set { mTransactionDr = value; }
        }

        public decimal ClosingCr
        {
            get { return mClosingCr; }
            set { mClosingCr = value; }
        }
        public decimal ClosingDr
        {
            get { return mClosingDr; }
            set { mClosingDr = value; }
        }
        public decimal OpeningCr
        {
            get { return mOpeningCr; }
            set { mOpeningCr = value; }
        }
        public decimal OpeningDr
        {
            get { return mOpeningDr; }
            set { mOpeningDr = value; }
        }

        public decimal OpeningInward
        {
            get { return mOpeningInward; }
            set { mOpeningInward = value; }
        }

        public decimal OpeningOutward
        {
            get { return mOpeningOutward; }
            set { mOpeningOutward = value; }
        }

        public decimal TransactionInward
        {
            get { return mTransactionInward; }
            set { mTransactionInward = value; }
        }

        public decimal TransactionOutward
        {
            get { return mTransactionOutward; }
            set { mTransactionOutward = value; }
        }

        public decimal ClosingInward
        {
            get { return mClosingInward; }
            set { mClosingInward = value; }
        }

        public decimal ClosingOutward
        {
            get { return mClosingOutward; }
            set { mClosingOutward = value; }
        }


        public decimal TransactionCrPercent
        {
            get { return mTransactionCrPercent; }
            set { mTransactionCrPercent = value; }
        }
        public decimal TransactionDrPercent
        {
            get { return mTransactionDrPercent; }
            set { mTransactionDrPercent = value; }
        }

        public decimal ClosingCrPercent
        {
            get { return mClosingCrPercent; }
            set { mClosingCrPercent = value; }
        }
        public decimal ClosingDrPercent
        {
            get { return mClosingDrPercent; }
            set { mClosingDrPercent = value; }
        }
        public decimal OpeningCrPercent
        {
            get { return mOpeningCrPercent; }
            set { mOpeningCrPercent = value; }
        }
        public decimal OpeningDrPercent
        {
            get { return mOpeningDrPercent; }
            set { mOpeningDrPercent = value; }
        }

        #endregion

        #region FatalMethods
        public override string ToString()
        {
            // The output is a comma-joined line of five values. For example, ColumnID "C1",
            // OpeningDr 100, OpeningCr 0, TransactionDr 50 and TransactionCr 20 give
            // "C1,100,0,50,20". A null ColumnID prints as empty, and the decimals use the current
            // culture's format.
            return String.Format("{0},{1},{2},{3},{4}", ColumnID, OpeningDr, OpeningCr, TransactionDr, TransactionCr);
        }
        #endregion
    }
}
