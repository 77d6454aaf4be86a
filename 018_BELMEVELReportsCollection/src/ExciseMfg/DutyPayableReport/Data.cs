/*
 * Gathers one report's header details, item rows, payment rows and totals into a serializable
 * container that the report code fills and reads.
 */
using System;
using BELMEVEL.Reports;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport
{
	[Serializable]
	public class Data
	{

		private RowCollection mItemRows;

		private PaymentRowCollection mPaymentRows;

		private DateTime mFromDate;

		private DateTime mToDate;

		private string mName;

		private string mTelephone;

		private string mFax;

		/// <summary>
		/// The totals are plain stored values; nothing here recomputes them from ItemRows or
		/// PaymentRows, so whoever fills the rows must keep the totals in step.
		/// </summary>
		private decimal mTotalAssessableValue;

		private decimal mTotalExciseDuty;

		private decimal mTotalCess;

		private decimal mTotalPaymentAmount;

		public decimal TotalAssessableValue
		{
			get {return mTotalAssessableValue;}
			set {mTotalAssessableValue = value;}
		}

		public decimal TotalExciseDuty
		{
			get {return mTotalExciseDuty;}
			set {mTotalExciseDuty = value;}
		}

		public decimal TotalCess
		{
			get {return mTotalCess;}
			set {mTotalCess = value;}
		}

		public decimal TotalPaymentAmount
		{
			get {return mTotalPaymentAmount;}
			set {mTotalPaymentAmount = value;}
		}

		public DateTime FromDate
		{
			get {return mFromDate;}
			set {mFromDate = value;}
		}

		public DateTime ToDate
		{
			get {return mToDate;}
			set {mToDate = value;}
		}

		public string Name
		{
			get {return mName;}
			set {mName = value;}
		}

		public string Telephone
		{
			get {return mTelephone;}
			set {mTelephone = value;}
		}

		public string Fax
		{
			get {return mFax;}
			set {mFax = value;}
		}

		public PaymentRowCollection PaymentRows
		{
			get
			{
				// Creating the collection on first read lets callers add rows without a null
				// check; assigning null through the setter just makes the next read create a fresh
				// empty collection.
				if (mPaymentRows == null)
					mPaymentRows = new PaymentRowCollection();
				return mPaymentRows;
			}
			set {mPaymentRows = value;}
		}

		public RowCollection ItemRows
		{
			get
			{
				if (mItemRows == null)
					mItemRows = new RowCollection();
				return mItemRows;
			}
			set {mItemRows = value;}
		}
	}
}
