/*
 * Holds one depreciation line for a voucher as plain settable values and renders it as a
 * semicolon-separated line. The class computes nothing, so Depreciation is stored as given and is
 * not derived from Balance, Rate or TotalDays here.
 */
namespace BELMEVEL.Reports.Collection.Depreciation
{
	using System;
	
	
	[Serializable()]
	public class VoucherDetailRow : IVoucherDetailRow
	{
			
		#region Class Members
		private int mVoucherID;
		
		
		private DateTime mVoucherDate;
		
		
		private decimal mBalance;
		
		
		private int mTotalDays;
		
		
		private decimal mRate;
		
		
		private decimal mDepreciation;
		#region Constructor
		public VoucherDetailRow()
		{
		}
		#endregion
		#region Public Properties
		public int VoucherID
		{
			get
			{
				return mVoucherID;
			}
			set
			{
				mVoucherID = value;
			}
		}
		
		public DateTime VoucherDate
		{
			get
			{
				return mVoucherDate;
			}
			set
			{
				mVoucherDate = value;
			}
		}
		
		public decimal Balance
		{
			get
			{
				return mBalance;
			}
			set
			{
				mBalance = value;
			}
		}
		
		public int TotalDays
		{
			get
			{
				return mTotalDays;
			}
			set
			{
				mTotalDays = value;
			}
		}
		
		public decimal Rate
		{
			get
			{
				return mRate;
			}
			set
			{
				mRate = value;
			}
		}
		
		public decimal Depreciation
		{
			get
			{
				return mDepreciation;
			}
			set
			{
				mDepreciation = value;
			}
		}
		#endregion
		#endregion
		
		#region Overridden Functions
		/// <summary>
		/// Fields come out in declaration order joined by "; ". The date uses a two-digit year, so
		/// an unset VoucherDate (DateTime's default) prints as 01-Jan-01, with the month name
		/// depending on the current culture.
		/// </summary>
		public override string ToString()
		{
			return this.VoucherID.ToString() + "; " +
			       this.VoucherDate.ToString("dd-MMM-yy") + "; " +
			       this.Balance.ToString() + "; " +
			       this.TotalDays.ToString() + "; " +
			       this.Rate.ToString() + "; " +
			       this.Depreciation.ToString();
		}
		#endregion
	}
}
