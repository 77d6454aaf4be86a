/*
 * Holds one line of the RG23C Part II report as settable fields with no logic. Basic excise duty,
 * cess and CVD each appear in four groups: opening balance, purchase, total credit and payment
 * receipt. A balance group follows them. No value is derived from another here, so each balance
 * holds whatever the caller sets.
 */
using System;



namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23CPARTII
{
	[Serializable]
	public class Row
	{
		#region Variables
		/// <summary>
		/// Dates are kept as strings, so no parsing or checking happens here, and both stay null
		/// until set.
		/// </summary>
		private string mDate;
		private string mInvoiceDate;

		/// <summary>
		/// Decimal fields default to zero, so any amount left unset shows as 0 rather than as
		/// missing.
		/// </summary>
		private decimal mOpBalExciseDuty;
		private decimal mOpBalTotalCess;
		/// <summary>
		/// The reference fields (invoice number, supplier ECC number, range, division,
		/// commissionerate, folio entry and RG number) stay null until set.
		/// </summary>
		private string mInvoiceNo;
		private string mSupplierEccNo;
		private string mSupplierRange;
		private string mSupplierDivision;
		private string mFolioEntryNoPartI;
		private string mRGNo;
		private string mSupplierCommissionerate;
		private decimal mPurchaseBasicExciseDuty;
		private decimal mPurchaseAdditionalDuty;
		private decimal mPurchaseTotalCess;
		/// <summary>
		/// Because the class is [Serializable], binary serialization keys on these field names.
		/// Renaming a field breaks data written before the rename.
		/// </summary>
		private decimal mTotalCrBasicExciseDuty;
		private decimal mTotalCrTotalCess;
		private decimal mPymtRcptBasicExciseDuty;
		private decimal mPymtRcptTotalCess;
		private decimal mOpBalTotalCVD;
		private decimal mTotalCrTotalCVD;
		private decimal mPurchaseTotalCVD;
		private decimal mPymtRcptTotalCVD;
		/// <summary>
		/// The balance fields are stored values only. Nothing here computes them from the opening,
		/// credit and payment figures.
		/// </summary>
		private decimal mBalBasicExciseDuty;
		private decimal mBalTotalCess;
		private decimal mBalTotalCVD;
		
		#endregion

		#region Public Properties
		public string RGNo
		{
			get{return this.mRGNo;}
			set{this.mRGNo=value;}
		}

		public string Date
		{ 
			get { return mDate; }
			set { mDate = value;}
		} 
		
		public decimal OpBalExciseDuty
		{
			get { return this.mOpBalExciseDuty; }
			set { this.mOpBalExciseDuty = value; }
		}
		public decimal OpBalTotalCess
		{
			get { return this.mOpBalTotalCess; }
			set { this.mOpBalTotalCess = value; }
		}
		public decimal OpBalTotalCVD
		{
			get { return this.mOpBalTotalCVD; }
			set { this.mOpBalTotalCVD = value; }
		}
		public string InvoiceNo
		{
			get { return this.mInvoiceNo; }
			set { this.mInvoiceNo = value; }
		}
		public string InvoiceDate
		{
			get { return this.mInvoiceDate; }
			set { this.mInvoiceDate = value; }
		}
		public string SupplierEccNo
		{
			get { return this.mSupplierEccNo; }
			set { this.mSupplierEccNo = value; }
		}
		public string SupplierRange
		{
			get { return this.mSupplierRange; }
			set { this.mSupplierRange = value; }
		}
		public string SupplierDivision
		{
			get { return this.mSupplierDivision; }
			set { this.mSupplierDivision = value; }
		}
		public string SupplierCommissionerate
		{
			get { return this.mSupplierCommissionerate; }
			set { this.mSupplierCommissionerate = value; }
		}
		public string FolioEntryNoPartI
		{
			get { return this.mFolioEntryNoPartI; }
			set { this.mFolioEntryNoPartI = value; }
		}
		public decimal PurchaseBasicExciseDuty
		{
			get { return this.mPurchaseBasicExciseDuty; }
			set { this.mPurchaseBasicExciseDuty = value; }
		}
		public decimal PurchaseAdditionalDuty
		{
			get { return this.mPurchaseAdditionalDuty; }
			set { this.mPurchaseAdditionalDuty = value; }
		}
		public decimal PurchaseTotalCess
		{
			get { return this.mPurchaseTotalCess; }
			set { this.mPurchaseTotalCess = value; }
		}
		public decimal PurchaseTotalCVD
		{
			get { return this.mPurchaseTotalCVD; }
			set { this.mPurchaseTotalCVD = value; }
		}
		/// <summary>
		/// This property reads and writes mTotalCrBasicExciseDuty, even though its name lacks the
		/// Cr found on the other two total-credit properties.
		/// </summary>
		public decimal TotalBasicExciseDuty
		{
			get { return this.mTotalCrBasicExciseDuty; }
			set { this.mTotalCrBasicExciseDuty = value; }
		}
		public decimal TotalCrTotalCess
		{
			get { return this.mTotalCrTotalCess; }
			set { this.mTotalCrTotalCess = value; }
		}
		public decimal TotalCrTotalCVD
		{
			get { return this.mTotalCrTotalCVD; }
			set { this.mTotalCrTotalCVD = value; }
		}
		public decimal PymtRcptBasicExciseDuty
		{
			get { return this.mPymtRcptBasicExciseDuty; }
			set { this.mPymtRcptBasicExciseDuty = value; }
		}
		public decimal PymtRcptTotalCess
		{
			get { return this.mPymtRcptTotalCess; }
			set { this.mPymtRcptTotalCess = value; }
		}
		public decimal PymtRcptTotalCVD
		{
			get { return this.mPymtRcptTotalCVD; }
			set { this.mPymtRcptTotalCVD = value; }
		}
		public decimal BalBasicExciseDuty
		{
			get { return this.mBalBasicExciseDuty; }
			set { this.mBalBasicExciseDuty = value; }
		}
		public decimal BalTotalCess
		{
			get { return this.mBalTotalCess; }
			set { this.mBalTotalCess = value; }
		}
		/// <summary>
		/// The class has no ToString override, so printing a Row gives only its type name and none
		/// of these values.
		/// </summary>
		public decimal BalTotalCVD
		{
			get { return this.mBalTotalCVD; }
			set { this.mBalTotalCVD = value; }
		}
		#endregion
	}
}
