/*
 * A serializable row for a VAT classification voucher report. It holds credit and debit amounts,
 * voucher date, number and type, party name, TIN, voucher ID, assessable value, VAT amount and a
 * nested Rows collection. Properties only store values, and rows sort by voucher number through
 * IComparable.
 */
using System;

namespace BELMEVEL.Reports.Collection.VATClassificationVouchers {
	[Serializable]
	public class Row : IRow, IComparable {
		#region Members
		private decimal mCrAmount = decimal.Zero;
		private decimal mDrAmount = decimal.Zero;
		/// <summary>
		/// mRows has no initializer and stays null until Rows is set, unlike the strings and
		/// decimals, which start empty or zero.
		/// </summary>
		private IRowCollection mRows;
		private DateTime mVoucherDate;
		private string mPartyName = string.Empty;
		private string mTinNo = string.Empty;
		private string mVoucherType = string.Empty;
		private string mVoucherNo = string.Empty;
		private int mVouchersID;
		private decimal mAssessableValue = decimal.Zero;
		private decimal mVatAmount = decimal.Zero;

		#endregion Members

		#region Properties

		public decimal CrAmount {
			get { return mCrAmount; }
			set { mCrAmount = value; }
		}
		public decimal DrAmount {
			get { return mDrAmount; }
			set { mDrAmount = value; }
		}
		public IRowCollection Rows {
			get { return mRows; }
			set { mRows = value; }
		}
		public DateTime VoucherDate {
			get { return mVoucherDate; }
			set { mVoucherDate = value; }
		}

		public string VoucherNo {
			get { return mVoucherNo; }
			set { mVoucherNo = value; }
		}
		public string VoucherType {
			get { return mVoucherType; }
			set { mVoucherType = value; }
		}
		public string TinNo {
			get { return mTinNo; }
			set { mTinNo = value; }
		}
		public string PartyName {
			get { return mPartyName; }
			set { mPartyName = value; }
		}
		public int VouchersID {
			get { return mVouchersID; }
			set { mVouchersID = value; }
		}
		public decimal VatAmount {
			get { return mVatAmount; }
			set { mVatAmount = value; }
		}
		public decimal AssessableValue {
			get { return mAssessableValue; }
			set { mAssessableValue = value; }
		}
		#endregion Properties

		#region Methods
		#region ToString Method
		public override string ToString() {
			// The labels are fixed text: VouchersID follows "Guid:" and VoucherNo follows "Qty:".
			// For example, ID 12, party PartyA and number V-7 give "Guid: 12 Name:PartyA;
			// Qty:V-7".
			return string.Format("Guid: {0} Name:{1}; Qty:{2}", this.VouchersID, this.PartyName, this.VoucherNo);
		}
		#endregion ToString Method
		#region IComparable Members

		/// <summary>
		/// Orders by VoucherNo as plain culture-sensitive strings, not numbers, so "V10" sorts
		/// before "V9". obj must be a non-null Row, or the cast or the member access throws.
		/// </summary>
		public int CompareTo(object obj) {
			return string.Compare(this.VoucherNo, ((Row)obj).VoucherNo);
		}

		#endregion

		#endregion Methods
	}
}
