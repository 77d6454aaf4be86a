/*
 * Holds one trial balance column: its identifier, plus opening, transaction and closing amounts,
 * each split into debit and credit, and a matching percentage for each of those six amounts. All
 * values are stored as set, and none is derived from another, so closing figures and percentages
 * come from the caller. ToString is the only logic and shows the net opening balance.
 */
#region Using Directives
using System;
using Callero.Utility;
#endregion

namespace BELMEVEL.Reports.Collection.TrialBalance
{
    [Serializable]
    public class ColGroup : IColGroup
    {
        #region declaration
        string mColumnID;
        /// <summary>
        /// Debit and credit are kept as separate values rather than netted, so one column can carry
        /// both at once.
        /// </summary>
        decimal mOpeningDr;
        decimal mOpeningCr;
        decimal mClosingDr;
        decimal mClosingCr;
        decimal mTransactionDr;
        decimal mTransactionCr;
        decimal mOpeningDrPercent;
        decimal mOpeningCrPercent;
        decimal mClosingDrPercent;
        decimal mClosingCrPercent;
        decimal mTransactionDrPercent;
        decimal mTransactionCrPercent;
        #endregion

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

        #region Casting
        /// <summary>
        /// Passes OpeningDr minus OpeningCr to Conversion.RoundUp with 2 as the second argument.
        /// With OpeningDr 150 and OpeningCr 40 that difference is 110, and an opening where credit
        /// is larger gives a negative value. Only the opening figures affect the text.
        /// </summary>
        public override string ToString()
        {
            return Conversion.RoundUp(OpeningDr - OpeningCr, 2).ToString();
        }
        #endregion
    }
}
