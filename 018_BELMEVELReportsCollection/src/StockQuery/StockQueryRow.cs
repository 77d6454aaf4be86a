/*
 * A serializable stock query result for one item. It holds closing balance and value, rates,
 * selling and cost prices, item and godown-batch totals, descriptive strings, last purchase and
 * sale details, and nested godown-batch and category collections. Every property is a plain field
 * accessor, so no total or value is recomputed when its inputs change, and the code that fills the
 * row must keep them consistent. Decimals start at zero and strings at empty, while the four
 * interface-typed members start null.
 */
using System;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.StockQuery {
	[Serializable]
	public class StockQueryRow: IStockQueryRow {

		#region Members
		private decimal mClosingBalance = decimal.Zero;
		private decimal mRate = decimal.Zero;
		private decimal mClosingValue = decimal.Zero;
		private decimal mSellingRate = decimal.Zero;
		private decimal mItemTotal = decimal.Zero;
		private decimal mGdBtTotal = decimal.Zero;
		private decimal mCostPrice = decimal.Zero;
		private decimal mStdSellingPrice = decimal.Zero;
		/// <summary>
		/// VoucherId and DecimalPlaces start at 0. DecimalPlaces is only stored: ToString ignores
		/// it and always formats with two decimals.
		/// </summary>
		private int mVoucherId;
		private int mDecimalPlaces;
		private string mName = string.Empty;
		private string mGroup = string.Empty;
		private string mSymbol = string.Empty;
		private string mRemarks = string.Empty;
		private string mCategory = string.Empty;
		private string mItemTotalUnit = string.Empty;
		private string mPartNo = string.Empty;
		/// <summary>
		/// These four members have no initializer, so callers must check for null before reading
		/// LastSoldOn, LastPurchasedOn, GodownBatchDetails or CategoryDetails.
		/// </summary>
		private IPurchasedSold mLastSoldOn;
		private IPurchasedSold mLastPurchasedOn;
		private IGodownBatchRowCollection mGodownBatchDetails;
		private ICategoryRowCollection mCategoryDetails;
		#endregion Members

        #region Constructor

		/// <summary>
		/// Adds nothing beyond the field initializers, which run before this body.
		/// </summary>
		public StockQueryRow() {
		}
		#endregion Constructor

        #region Properties

		public decimal StdSellingPrice
		{
			get { return mStdSellingPrice; }
			set { mStdSellingPrice = value; }
		}
		public decimal CostPrice
		{
			get { return mCostPrice; }
			set { mCostPrice = value; }
		}
		public decimal GdBtTotal {
			get { return mGdBtTotal; }
			set { mGdBtTotal = value; }
		}
		public decimal ItemTotal {
			get { return mItemTotal; }
			set { mItemTotal = value; }
		}
		public decimal SellingRate {
			get { return mSellingRate; }
			set { mSellingRate = value; }
		}
		public decimal ClosingValue {
			get { return mClosingValue; }
			set { mClosingValue = value; }
		}
		public decimal Rate {
			get { return mRate; }
			set { mRate = value; }
		}
		public decimal ClosingBalance {
			get { return mClosingBalance; }
			set { mClosingBalance = value; }
		}
		public int DecimalPlaces {
			get { return mDecimalPlaces; }
			set { mDecimalPlaces = value; }
		}
		public int VoucherId
		{
			get { return mVoucherId; }
			set { mVoucherId = value; }
		}
		public string PartNo {
			get { return mPartNo; }
			set { mPartNo = value; }
		}
		public string ItemTotalUnit {
			get { return mItemTotalUnit; }
			set { mItemTotalUnit = value; }
		}
		public string Category {
			get { return mCategory; }
			set { mCategory = value; }
		}
		public string Remarks {
			get { return mRemarks; }
			set { mRemarks = value; }
		}
		public string Symbol {
			get { return mSymbol; }
			set { mSymbol = value; }
		}
		public string Group {
			get { return mGroup; }
			set { mGroup = value; }
		}
		public string Name {
			get { return mName; }
			set { mName = value; }
		}
		public IPurchasedSold LastPurchasedOn {
			get { return mLastPurchasedOn; }
			set { mLastPurchasedOn = value; }
		}
		public IPurchasedSold LastSoldOn {
			get { return mLastSoldOn; }
			set { mLastSoldOn = value; }
		}
		public IGodownBatchRowCollection GodownBatchDetails {
			get { return mGodownBatchDetails; }
			set { mGodownBatchDetails = value; }
		}
		public ICategoryRowCollection CategoryDetails {
			get { return mCategoryDetails; }
			set { mCategoryDetails = value; }
		}
		#endregion Properties

        #region Methods

		/// <summary>
		/// Builds a one-line summary, each part led by a space, with amounts in the "0.00" pattern
		/// and the current culture's decimal separator. For example, name Widget, ClosingValue
		/// 1234.567, ClosingBalance 10 and Rate 123.456 give " Name:Widget ClosingValue:1234.57
		/// ClosingBalance:10.00 Rate:123.46".
		/// </summary>
		public override string ToString() {
			string str = "";
			str += string.Format(" Name:{0}", this.Name);
			str += string.Format(" ClosingValue:{0}", this.ClosingValue.ToString("0.00"));
			str += string.Format(" ClosingBalance:{0}", this.ClosingBalance.ToString("0.00"));
			str += string.Format(" Rate:{0}", this.Rate.ToString("0.00"));
			return str;
		}

		#endregion Methods
	}
}
