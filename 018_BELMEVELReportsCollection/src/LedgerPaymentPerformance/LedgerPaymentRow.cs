/*
 * Holds one bill line for payment tracking: voucher identity, party name, amount, bill, due and
 * cleared dates, two day counts, and two child collections. Nothing is computed here; Days and
 * OverDueDays are stored as assigned, not derived from the dates.
 */
namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
	using System;
	
	
	[Serializable()]
	public class LedgerPaymentRow : ILedgerPaymentRow
	{
			
		#region Class Members
		private int mOverDueDays;
		
		private int mDays;
		
		private int mVouchersID;
		
		private decimal mAmount;
		
		private DateTime mBillDate;
		
		private DateTime mClearedDate;
		
		private DateTime mDueon;
		
		/// <summary>
		/// Child payment collection, kept apart from the item-detail collection below; both are
		/// null until assigned and neither appears in ToString.
		/// </summary>
		private ILedgerPaymentRowCollection mRowDetails;
		
		private ILedgerItemDetailsRowCollection mRowItemDetails;
		
		private string mVoucherNo;
		
		private string mName;
		
		#region Constructor
		/// <summary>
		/// Leaves all numbers at zero, dates at DateTime's default, and strings and collections
		/// null.
		/// </summary>
		public LedgerPaymentRow()
		{
		}
		#endregion
		#region Public Properties
		public decimal Amount
		{
			get
			{
				return mAmount;
			}
			set
			{
				mAmount = value;
			}
		}
		
		public DateTime Dueon
		{
			get
			{
				return mDueon;
			}
			set
			{
				mDueon = value;
			}
		}
		
		public DateTime ClearedDate
		{
			get
			{
				return mClearedDate;
			}
			set
			{
				mClearedDate = value;
			}
		}
		
		public DateTime BillDate
		{
			get
			{
				return mBillDate;
			}
			set
			{
				mBillDate = value;
			}
		}
		
		
		
		public string Name
		{
			get
			{
				return mName;
			}
			set
			{
				mName = value;
			}
		}
		public string VoucherNo
		{
			get
			{
				return mVoucherNo;
			}
			set
			{
				mVoucherNo = value;
			}
		}
		
		public int VouchersID
		{
			get
			{
				return mVouchersID;
			}
			set
			{
				mVouchersID = value;
			}
		}
		
		public ILedgerPaymentRowCollection RowDetails
		{
			get
			{
				return mRowDetails;
			}
			set
			{
				mRowDetails = value;
			}
		}
		
		public ILedgerItemDetailsRowCollection RowItemDetails
		{
			get
			{
				return mRowItemDetails;
			}
			set
			{
				mRowItemDetails = value;
			}
		}
		
		public int Days
		{
			get
			{
				return mDays;
			}
			set
			{
				mDays = value;
			}
		}
		
		public int OverDueDays
		{
			get
			{
				return mOverDueDays;
			}
			set
			{
				mOverDueDays = value;
			}
		}
		#endregion
		#endregion
		
		#region Overridden Functions
		/// <summary>
		/// BillDate is also left out of the text. VoucherNo and Name must be non-null, since their
		/// ToString calls throw NullReferenceException on null, and unset dates print as 01-Jan-01.
		/// </summary>
		public override string ToString()
		{
			return this.VouchersID.ToString() + "; " +
			       this.VoucherNo.ToString() + "; " +
			       this.Name.ToString() + "; " +
			       this.Dueon.ToString("dd-MMM-yy") + "; " +
			       this.Days.ToString() + "; " +
			       this.OverDueDays.ToString() + "; " +
			       this.Amount.ToString() + "; " +
			       this.ClearedDate.ToString("dd-MMM-yy");
		}
		#endregion
	}
}
