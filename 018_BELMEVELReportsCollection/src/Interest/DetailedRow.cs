/*
 * Holds one interest line as plain state: an amount, a rate, an interest figure, a start and end
 * date, a day count and a style number. Each value sits in a private field behind a get/set
 * property with no checks. No value is derived from another here, so Interest and TotalDays hold
 * only what a caller stores and do not follow Amount, InterestRate or the dates. The class is
 * marked serializable and implements IComparable, but its comparison ranks every pair of rows as
 * equal.
 */
using System;
using System.Xml.Serialization;
using System.Runtime.CompilerServices;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// Summary description for DetailedRow.
    /// </summary>
    [Serializable]
    public class DetailedRow : System.IComparable, IDetailedRow
    {
        #region Member Variables

        private decimal mAmount;
        private decimal mInterestRate;
        private decimal mInterest;
        private System.DateTime mStartDate;
        private System.DateTime mEndDate;
        /// <summary>
        /// Set by callers alone; nothing here counts it from StartDate and EndDate, so it may
        /// disagree with them.
        /// </summary>
        private int mTotalDays;
        private int mStyle;

        #endregion

        #region Constructor
        [MethodImpl(MethodImplOptions.NoInlining)]
        public DetailedRow() { }

        #endregion
        #region Properties
        public decimal Interest
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mInterest; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mInterest = value; }
        }

        public decimal InterestRate
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mInterestRate; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mInterestRate = value; }
        }

        public decimal Amount
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mAmount; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mAmount = value; }
        }

        public System.DateTime EndDate
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mEndDate; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mEndDate = value; }
        }

        public System.DateTime StartDate
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mStartDate; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mStartDate = value; }
        }

        public int TotalDays
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mTotalDays; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mTotalDays = value; }
        }

        public int Style
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mStyle; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mStyle = value; }
        }

        #endregion

        #region Overridden Function
        [MethodImpl(MethodImplOptions.NoInlining)]
        public int CompareTo(object obj)
        {
            // Returns 0 for any argument, including null or an object of another type, so this
            // method never throws and no ordering follows from row content.
            return 0;
        }
        #endregion
    }
}
