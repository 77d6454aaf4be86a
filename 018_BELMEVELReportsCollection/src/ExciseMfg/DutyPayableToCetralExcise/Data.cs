/*
 * Holds one report's data: header details (name, division, range, commissionrate, the two
 * registration numbers, telephone and fax), a from/to date span, a collection of item rows and a
 * total. Each property is a plain get/set over its field, with no checks and no values worked out
 * from others. Whoever builds the report fills every field.
 */
using System;
using System.IO;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableToCetralExcise
{
	[ Serializable ]
	public class Data
	{
		private DateTime mFromDate;
		private DateTime mToDate;
		/// <summary>
		/// Null until assigned, since no constructor creates it, so readers must check before
		/// iterating.
		/// </summary>
		private RowCollection mItemRows;
		private string mName;
		private string mDivision;
		private string mRange;
		private string mCommissionrate;
		private string mEccNo;
		private string mExRegNo;
		private string mTel;
		private string mFax;
		/// <summary>
		/// Stored as given; nothing here sums it from ItemRows, so the caller keeps the two in
		/// agreement.
		/// </summary>
		private decimal mTotal;

		public decimal Total
		{
			get { return mTotal; }
			set { mTotal = value; }
		}

		public string Division
		{
			get { return mDivision; }
			set { mDivision = value; }
		}

		public string Tel
		{
			get { return mTel; }
			set { mTel = value; }
		}

		public string Fax
		{
			get { return mFax; }
			set { mFax = value; }
		}

		public string Range
		{
			get { return mRange; }
			set { mRange = value; }
		}

		public string Commissionrate
		{
			get { return mCommissionrate; }
			set { mCommissionrate = value; }
		}

		public string EccNo
		{
			get { return mEccNo; }
			set { mEccNo = value; }
		}

		public string ExRegNo
		{
			get { return mExRegNo; }
			set { mExRegNo = value; }
		}

		public DateTime FromDate
		{
			get { return mFromDate; }
			set { mFromDate = value; }
		}

		public DateTime ToDate
		{
			get { return mToDate; }
			set { mToDate = value; }
		}

		public string Name
		{
			get { return mName; }
			set { mName = value; }
		}

		public RowCollection ItemRows
		{
			get
			{
				return mItemRows;
			}
			set
			{
				mItemRows = value;
			}
		}

		public override string ToString()
		{
			return new MemoryStream().ToString();
		}
	}
}
