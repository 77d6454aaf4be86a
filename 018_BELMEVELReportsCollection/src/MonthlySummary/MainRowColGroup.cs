/*
 * Carries one column's monthly summary figures: an opening amount, debit, credit, net and closing
 * totals, averages, highs and lows with their dates, and the monthly rows behind them. Every value
 * is stored exactly as set. Nothing here derives one figure from another, so whoever fills the
 * group must keep the net and closing figures consistent with the totals and rows. Unset members
 * keep their defaults: zero amounts, null strings and rows, and DateTime.MinValue dates.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
	[Serializable]
	public class MainRowColGroup : IMainRowColGroup
	{
		#region Private Data Members
		private string mColumnID;
		private decimal mOpeningAmount;
		private decimal mAmountDrTotal;
		private decimal mAmountCrTotal;
		private decimal mNetTotal;
		private decimal mClosingTotal;
		private decimal mAverageDebit;
		private decimal mAverageCredit;
		private decimal mAverageClosing;

		private decimal mHighDebit;
		private decimal mHightCredit;
		private decimal mHighClosing;

		private decimal mLowDebit;
		private decimal mLowCredit;
		private decimal mLowClosing;

		/// <summary>
		/// The closing high and low dates are strings, while the debit and credit high and low
		/// dates below are DateTime. Closing dates are therefore kept as whatever text was set.
		/// </summary>
		private string mdthClosing;
		private string mdtlClosing;

		/// <summary>
		/// An unset DateTime here reads as DateTime.MinValue, so a reader cannot tell an unset date
		/// from a real one without checking the matching amount.
		/// </summary>
		private DateTime mdthDetbit;
		private DateTime mdthCredit;
		private DateTime mdtlDetbit;
		private DateTime mdtlCredit;

		/// <summary>
		/// Stays null until a caller assigns it. Nothing checks that these rows agree with the
		/// totals above.
		/// </summary>
		private IMonthlyRowCollection mMonthlyRows;

		#endregion

		#region Public Property Accessors
		public string ColumnID
		{
			get { return mColumnID;}
			set	{ mColumnID = value; }
		}

		public decimal ClosingTotal
		{
			get { return mClosingTotal;}
			set	{ mClosingTotal = value; }
		}

		public decimal NetTotal
		{
			get{ return mNetTotal; }
			set { mNetTotal = value; }
		}

		public decimal AmountCrTotal
		{
			get { return mAmountCrTotal;}
			set	{ mAmountCrTotal = value; }
		}

		public decimal AmountDrTotal
		{
			get { return mAmountDrTotal;}
			set	{ mAmountDrTotal = value; }
		}

		public decimal OpeningAmount
		{
			get { return mOpeningAmount;}
			set	{ mOpeningAmount = value; }
		}


		public decimal AverageClosing
		{
			get { return mAverageClosing;}
			set	{ mAverageClosing = value; }
		}
		public decimal AverageCredit
		{
			get { return mAverageCredit;}
			set	{ mAverageCredit = value; }
		}
		public decimal AverageDebit
		{
			get { return mAverageDebit;}
			set	{ mAverageDebit = value; }
		}

		public decimal LowClosing
		{
			get { return mLowClosing;}
			set	{ mLowClosing = value; }
		}
		public decimal LowCredit
		{
			get { return mLowCredit;}
			set	{ mLowCredit = value; }
		}
		public decimal LowDebit
		{
			get { return mLowDebit;}
			set	{ mLowDebit = value; }
		}

		public decimal HighClosing
		{
			get { return mHighClosing;}
			set	{ mHighClosing = value; }
		}
		public decimal HightCredit
		{
			get { return mHightCredit;}
			set	{ mHightCredit = value; }
		}
		public decimal HighDebit
		{
			get { return mHighDebit;}
			set	{ mHighDebit = value; }
		}

		public string dtlClosing
		{
			get { return mdtlClosing;}
			set	{ mdtlClosing = value; }
		}

		public string dthClosing
		{
			get { return mdthClosing;}
			set	{ mdthClosing = value; }
		}

		public DateTime dthCredit
		{
			get { return mdthCredit;}
			set	{mdthCredit = value; }
		}

		public DateTime dthDetbit
		{
			get { return mdthDetbit;}
			set	{ mdthDetbit = value; }
		}

		public DateTime dtlCredit
		{
			get { return mdtlCredit;}
			set	{ mdtlCredit = value; }
		}

		public DateTime dtlDetbit
		{
			get { return mdtlDetbit;}
			set	{ mdtlDetbit = value; }
		}

		public IMonthlyRowCollection MonthlyRows
		{
			get { return mMonthlyRows; } 
			set { mMonthlyRows = value; }
		}
		#endregion

        /// <summary>
        /// Always returns the constant "MONTHLY_SUMMARY" rather than any of the group's figures.
        /// </summary>
        public override string ToString()
        {
            return "MONTHLY_SUMMARY";
        }
	
        /// <summary>Whether the group shows its percentage.</summary>
        public bool ShowPercent { get; set; }
    }
}
