/*
 * Represents one voucher in an outstanding report, carrying a ledger name, dates, amounts, aging
 * figures and two detail collections. The properties are plain get/set storage, except the detail
 * collections, which are created on first read. Rows sort by ledger name through CompareTo, and
 * ToString gives a short opening/final summary.
 */
using System;
using BELMEVEL.Reports;

namespace BELMEVEL.Reports.Collection.OutStanding
{
	[Serializable]
	public class VoucherRow : IVoucherRow, IComparable
	{

		private int mVoucherID;

		private int mTotalDays;

		private int mAgingColumn;

		private decimal mOpening;

		private decimal mPending;

		private decimal mPostDated;

		private decimal mFinal;

		private decimal mForexGainLoss;

		private decimal mAgingAmount;

		private DateTime mVoucherDate;

		private DateTime mBillDate;

		private DateTime mCr_Period;

		private string mRefernceNo;

		private string mLedgerName;

		private string mSymbol;

		private VoucherDetailCollection mVoucherDetails;

		private VoucherDetailCollection mOnAccountDetails;

		public VoucherRow()
		{
		}

		public int AgingColumn
		{
			get {return mAgingColumn;}
			set {mAgingColumn = value;}
		}

		public int TotalDays
		{
			get {return mTotalDays;}
			set {mTotalDays = value;}
		}

		public int VoucherID
		{
			get {return mVoucherID;}
			set {mVoucherID = value;}
		}

		public decimal AgingAmount
		{
			get {return mAgingAmount;}
			set {mAgingAmount = value;}
		}

		public decimal ForexGainLoss
		{
			get {return mForexGainLoss;}
			set {mForexGainLoss = value;}
		}

		public decimal Final
		{
			get {return mFinal;}
			set {mFinal = value;}
		}

		public decimal PostDated
		{
			get {return mPostDated;}
			set {mPostDated = value;}
		}

		public decimal Pending
		{
			get {return mPending;}
			set {mPending = value;}
		}

		public decimal Opening
		{
			get {return mOpening;}
			set {mOpening = value;}
		}

		public DateTime Cr_Period
		{
			get {return mCr_Period;}
			set {mCr_Period = value;}
		}

		public DateTime BillDate
		{
			get {return mBillDate;}
			set {mBillDate = value;}
		}

		public DateTime VoucherDate
		{
			get {return mVoucherDate;}
			set {mVoucherDate = value;}
		}

		public string Symbol
		{
			get {return mSymbol;}
			set {mSymbol = value;}
		}

		public string LedgerName
		{
			get {return mLedgerName;}
			set {mLedgerName = value;}
		}

		public string RefernceNo
		{
			get {return mRefernceNo;}
			set {mRefernceNo = value;}
		}

		public VoucherDetailCollection VoucherDetails
		{
			get
			{
				// Creating both detail collections lazily lets callers add to VoucherDetails or
				// OnAccountDetails without a null check; setting null only causes a new empty
				// collection on the next read.
				if (mVoucherDetails == null)
					mVoucherDetails = new VoucherDetailCollection();
				return mVoucherDetails;
			}
			set {mVoucherDetails = value;}
		}

		public VoucherDetailCollection OnAccountDetails
		{
			get
			{
				if (mOnAccountDetails == null)
					mOnAccountDetails = new VoucherDetailCollection();
				return mOnAccountDetails;
			}
			set {mOnAccountDetails = value;}
		}

		public override string ToString()
		{
			// For ledger Cash with Opening 100 and Final 40 this gives "Cash O : 100 F : 40"; a
			// null LedgerName contributes an empty string.
			return this.LedgerName + " O : " + this.Opening + " F : " + this.Final;
		}

		public int CompareTo(object obj)
		{
			VoucherRow r = (VoucherRow) obj;
			// Uses culture-sensitive string comparison; a null LedgerName on this row throws, and
			// an argument that is not a VoucherRow throws InvalidCastException.
			return this.LedgerName.CompareTo(r.LedgerName);
		}
	}
}
