/*
 * Carries one register row as plain properties: an int serial number, document and party fields
 * held as strings, and five decimal quantities. No property validates, converts or links to
 * another.
 */
using System;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23APart1
{
	/// <summary>
	/// Binary serialization stores the private field names, so renaming a field breaks reading data
	/// saved earlier.
	/// </summary>
	[Serializable()]
	public class Row 
	{
		#region "Local variables"

		private int mSrNo ;
		/// <summary>
		/// Every date in this row, Date included, is a string rather than a DateTime, so its format
		/// is whatever the caller writes, and nothing here parses, checks or orders it.
		/// </summary>
		private string mDate ;
		private string mBillofEntryInvoiceDate ;
		private string mOnPaymentDutyInvDate ;
		private string mManufacturerChitDate ;
		private string mOtherWiseInvoiceDate ;
		private string mDescInputReceived ;
		private string mBillofEntryInvoiceNo ;
		private string mManufacturerName ;
		private string mManufacturerAddress ;
		private string mManufacturerRange ;
		private string mManufacturerDivision ;
		private string mManufacturerCommissionerate ;
		private string mManufacturerChitNo ;
		private string mOtherWiseInvoiceNo ;
		private string mOfficerInitial ;
		private string mRemarks ;
		private string mOnPaymentDutyInvNo ;
		/// <summary>
		/// The five quantities are independent: BalQtyInStock is stored, not derived from
		/// QtyReceived or the others, so a caller that changes one quantity must set the balance
		/// itself.
		/// </summary>
		private decimal mQtyReceived ;
		private decimal mManufacturerFinalProductQty ;
		private decimal mOnPaymentDutyQty ;
		private decimal mOtherWiseQty ;
		private decimal mBalQtyInStock ;
		#endregion "Local variables"

		#region "Public Properties"
		/// <summary>
		/// SrNo defaults to 0 and nothing here assigns numbers, so rows added without it all share
		/// 0.
		/// </summary>
		public int SrNo
		{
			get { return mSrNo; }
			set { mSrNo = value; }
		}
		public string Date
		{
			get { return mDate; }
			set { mDate = value; }
		}
		public string DescInputReceived
		{
			get { return mDescInputReceived; }
			set { mDescInputReceived = value; }
		}
		public decimal QtyReceived
		{
			get { return mQtyReceived; }
			set { mQtyReceived = value; }
		}
		public string BillofEntryInvoiceNo
		{
			get { return mBillofEntryInvoiceNo; }
			set { mBillofEntryInvoiceNo = value; }
		}
		public string BillofEntryInvoiceDate
		{
			get { return mBillofEntryInvoiceDate; }
			set { mBillofEntryInvoiceDate = value; }
		}
		public string ManufacturerName
		{
			get { return mManufacturerName; }
			set { mManufacturerName = value; }
		}
		public string ManufacturerAddress
		{
			get { return mManufacturerAddress; }
			set { mManufacturerAddress = value; }
		}
		public string ManufacturerRange
		{
			get { return mManufacturerRange; }
			set { mManufacturerRange = value; }
		}
		public string ManufacturerDivision
		{
			get { return mManufacturerDivision; }
			set { mManufacturerDivision = value; }
		}
		public string ManufacturerCommissionerate
		{
			get { return mManufacturerCommissionerate; }
			set { mManufacturerCommissionerate = value; }
		}
		public string ManufacturerChitNo
		{
			get { return mManufacturerChitNo; }
			set { mManufacturerChitNo = value; }
		}
		public string ManufacturerChitDate
		{
			get { return mManufacturerChitDate; }
			set { mManufacturerChitDate = value; }
		}
		public decimal ManufacturerFinalProductQty
		{
			get { return mManufacturerFinalProductQty; }
			set { mManufacturerFinalProductQty = value; }
		}
		public string OnPaymentDutyInvNo
		{
			get { return mOnPaymentDutyInvNo; }
			set { mOnPaymentDutyInvNo = value; }
		}
		/// <summary>
		/// OnPaymentInvDate reads and writes mOnPaymentDutyInvDate; the property name leaves out
		/// the Duty part that the field and its sibling properties carry, so anything that looks
		/// the property up by name must use OnPaymentInvDate.
		/// </summary>
		public string OnPaymentInvDate
		{
			get { return mOnPaymentDutyInvDate; }
			set { mOnPaymentDutyInvDate = value; }
		}
		public decimal OnPaymentDutyQty
		{
			get { return mOnPaymentDutyQty; }
			set { mOnPaymentDutyQty = value; }
		}
		public string OtherWiseInvoiceNo
		{
			get { return mOtherWiseInvoiceNo; }
			set { mOtherWiseInvoiceNo = value; }
		}
		public string OtherWiseInvoiceDate
		{
			get { return mOtherWiseInvoiceDate; }
			set { mOtherWiseInvoiceDate = value; }
		}
		public decimal OtherWiseQty
		{
			get { return mOtherWiseQty; }
			set { mOtherWiseQty = value; }
		}
		public decimal BalQtyInStock
		{
			get { return mBalQtyInStock; }
			set { mBalQtyInStock = value; }
		}
		public string OfficerInitial
		{
			get { return mOfficerInitial; }
			set { mOfficerInitial = value; }
		}
		public string Remarks
		{
			get { return mRemarks; }
			set { mRemarks = value; }
		}
		#endregion "Public Properties"
	}
}
