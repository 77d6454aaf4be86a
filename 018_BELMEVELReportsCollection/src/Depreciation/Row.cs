/*
 * Holds one ledger's line of a depreciation report as plain stored values. These are the asset
 * side (opening balance, two purchase amounts, sales, closing balance), the matching depreciation
 * side, and net opening and closing figures. No property computes anything: each get returns its
 * own field and each set replaces it. Whatever fills the row must therefore keep ClosingBalance,
 * the depreciation amounts and the net figures consistent. All fields are int, string or decimal,
 * so the Serializable attribute covers the whole object.
 */
using System;

namespace BELMEVEL.Reports.Collection.Depreciation
{
    [Serializable]
    public class Row : IRow
    {
        #region Private Members

        private int mLedgerID;
        private string mLedgerName;
        /// <summary>
        /// Kept exactly as assigned; this class neither scales the rate nor uses it to derive any
        /// other amount.
        /// </summary>
        private decimal mRate;
        private decimal mOpeningBalance;
        private decimal mPurchaseAmount1;
        private decimal mPurchaseAmount2;
        private decimal mSalesAmount;
        private decimal mClosingBalance;
        private decimal mDepreciationOpeningBalance;
        private decimal mDepreciationPurchaseAmount;
        private decimal mDepreciationSalesAmount;
        private decimal mDepreciationClosingBalnce;
        private decimal mNetOpeningBalance;
        private decimal mNetClosingBalance;

        #endregion

        #region  Properties

        public int LedgerID
        {
            get { return mLedgerID; }
            set { mLedgerID = value; }
        }

        public string LedgerName
        {
            get { return mLedgerName; }
            set { mLedgerName = value; }
        }

        public decimal Rate
        {
            get { return mRate; }
            set { mRate = value; }
        }

        public decimal OpeningBalance
        {
            get { return mOpeningBalance; }
            set { mOpeningBalance = value; }
        }

        public decimal PurchaseAmount1
        {
            get { return mPurchaseAmount1; }
            set { mPurchaseAmount1 = value; }
        }

        public decimal PurchaseAmount2
        {
            get { return mPurchaseAmount2; }
            set { mPurchaseAmount2 = value; }
        }

        public decimal SalesAmount
        {
            get { return mSalesAmount; }
            set { mSalesAmount = value; }
        }

        public decimal ClosingBalance
        {
            get { return mClosingBalance; }
            set { mClosingBalance = value; }
        }

        public decimal DepreciationOpeningBalance
        {
            get { return mDepreciationOpeningBalance; }
            set { mDepreciationOpeningBalance = value; }
        }

        public decimal DepreciationPurchaseAmount
        {
            get { return mDepreciationPurchaseAmount; }
            set { mDepreciationPurchaseAmount = value; }
        }

        public decimal DepreciationSalesAmount
        {
            get { return mDepreciationSalesAmount; }
            set { mDepreciationSalesAmount = value; }
        }

        public decimal DepreciationClosingBalnce
        {
            get { return mDepreciationClosingBalnce; }
            set { mDepreciationClosingBalnce = value; }
        }

        public decimal NetOpeningBalance
        {
            get { return mNetOpeningBalance; }
            set { mNetOpeningBalance = value; }
        }

        public decimal NetClosingBalance
        {
            get { return mNetClosingBalance; }
            set { mNetClosingBalance = value; }
        }

        #endregion

        /// <summary>
        /// Identifies the row by ledger ID and name only, so two rows for the same ledger print
        /// alike whatever their amounts. For example, ID 7 with name "Plant" gives
        /// "DepreciationRow[7 - Plant]", and a null name prints as nothing because string
        /// concatenation treats null as empty.
        /// </summary>
        public override string ToString()
        {
            return "DepreciationRow[" + mLedgerID + " - " + mLedgerName + "]";
        }
    }
}
