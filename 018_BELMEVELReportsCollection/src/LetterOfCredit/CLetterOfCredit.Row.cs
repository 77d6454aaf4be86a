/*
 * Row holds one record of report data as private fields, each exposed through a public get/set
 * property that stores or returns the value with no checks, conversion or cross-field logic.
 * Nothing in the class derives one field from another, so amounts such as margins, duties or costs
 * must be worked out by the caller before being set. Any property can be set or read at any time,
 * in any order. Beyond storage, the type only adds a short ToString and a CompareTo that ranks all
 * Rows as equal. It is marked serializable and implements IRow and IComparable.
 */
using System;
using BELMEVEL.Reports;

namespace BELMEVEL.Reports.Collection.LetterOfCredit
{
	/// <summary>
	/// With this attribute, formatters that honor it write out every private field below. Renaming
	/// a field or changing its type changes the serialized shape, so data saved under the old shape
	/// may no longer read back.
	/// </summary>
	[System.Serializable]
	public class Row : IRow, System.IComparable
	{
		/// <summary>
		/// DateTime is a value type, so this date and the later date group start at
		/// DateTime.MinValue until assigned. An unset date therefore looks the same as a caller
		/// storing MinValue on purpose, and code that prints or compares dates must treat MinValue
		/// as "not set" if that difference matters.
		/// </summary>
		private DateTime mProformaInvoiceDate;
		private DateTime mLastdateOfShipment;
		private DateTime mLcExpiryDate;
		private DateTime mEtdrDate;
		private DateTime mEtaPortDate;
		private DateTime mEtaFactoryDate;
		private DateTime mBlAwbCnDate;
		/// <summary>
		/// String fields start as null, not empty, until a setter runs. The setters also accept
		/// null, so any consumer reading these properties has to handle null.
		/// </summary>
		private string mCurrency;
		private string mIndentorName;
		private string mProformaInvoiceNo;
		private string mNameOfMaterials;
		private string mSupplierName;
		private string mModeOfPurchase;
		private string mLcOpeningbank;
		private string mLcOpeningbranch;
		private string mLcApplicantName;
		private string mInsuranceCompany;
		private string mAdvisingBank;
		private string mAdvisingBranch;
		private string mAdvThroughBank;
		private string mAdvThroughBranch;
		private string mDraftdrawnAt;
		private string mLCANo;
		private string mHsCode;
		private string mCountryOfOrigin;
		private string mPortOfdesination;
		private string mTransportationMode;
		private string mPartShipment;
		private string mTransShipment;
		/// <summary>
		/// Decimal fields start at zero, so an unset amount reads the same as a real zero. Decimal
		/// keeps base-10 digits exactly, so adding money amounts such as 0.10 and 0.20 gives
		/// exactly 0.30, without the binary rounding a double would add.
		/// </summary>
		private decimal mTotalIndentValue;
		private decimal mTotalIndentQty;
		private decimal mLcAmount;
		private decimal mLcOpeningMargin;
		private decimal mLcClosingMargin;
		private decimal mBankComm;
		private decimal mPntCost;
		private decimal mFccAmount;
		private decimal mBankInt;
		private decimal mOthersCost;
		private decimal mAssessableValue;
		private decimal mCustomDuty;
		private decimal mVatAmount;
		private decimal mAitAmount;
		private decimal mIdscAmount;
		private decimal mDfVat;
		private decimal mSdAmount;
		private decimal mPsiCharge;
		private decimal mMiscExp;
		private decimal mCfComm;
		private decimal mCfLessComm;
		private decimal mLcAmendentCost;
		private decimal mTransportCost;
		private decimal mHandlingCost;
		private decimal mJettyCost;
		private decimal mCustomInvoiceValue;
		private decimal mCommInvoiceValue;
		private decimal mInsuranceAmount;
		private decimal mCommInvoiceQty;
		private decimal mCurrencyRate;
		private decimal mGoodsReceivedQty;
		private DateTime mClearingDate;
		private DateTime mCommInvoiceDate;
		private DateTime mBillOfEntryDate;
		private DateTime mCurrencyFixingDate;
		private DateTime mDocSendDate;
		private DateTime mGoodsReceivedDate;
		/// <summary>
		/// Both int fields start at 0 and hold only whole numbers up to int.MaxValue
		/// (2,147,483,647). Unlike the string fields, they drop leading zeros: parsing "00123" into
		/// one stores 123, and reading it back gives "123".
		/// </summary>
		private int mInsCoverNoteNo;
		private int mBLAWBCNNo;
		private string mCfCompany;
		private string mVesselName;
		private string mVoyageNo;
		private string mPortOfLoading;
		private string mCommInvoiceNo;
		private string mBillOfEntryNo;
		private string mLocalCurrencyBdt;
		/// <summary>
		/// Every property follows the same pattern: the getter returns its matching m-prefixed
		/// field and the setter overwrites it. A value is read back exactly as stored, so a
		/// negative amount such as -5 or a future date is kept as given.
		/// </summary>
		public string CfCompany
		{
			get { return mCfCompany; }
			set { mCfCompany = value; }
		}
		public string VesselName
		{
			get { return mVesselName; }
			set { mVesselName = value; }
		}
		public string VoyageNo
		{
			get { return mVoyageNo; }
			set { mVoyageNo = value; }
		}
		public string PortOfLoading
		{
			get{ return mPortOfLoading; }
			set{ mPortOfLoading = value; }
		}
		public string CommInvoiceNo
		{
			get { return mCommInvoiceNo; }
			set { mCommInvoiceNo = value; }
		}
		public string BillOfEntryNo
		{
			get { return mBillOfEntryNo; }
			set { mBillOfEntryNo = value; }
		}
		/// <summary>
		/// Any int is accepted here, including 0 and negative numbers, so 0 cannot tell "not set"
		/// apart from a stored zero.
		/// </summary>
		public int InsCoverNoteNo
		{
			get{ return mInsCoverNoteNo; }
			set{ mInsCoverNoteNo = value; }
		}
		public int BLAWBCNNo
		{
			get{ return mBLAWBCNNo; }
			set{ mBLAWBCNNo = value; }
		}
		public string LocalCurrencyBdt
		{
			get { return mLocalCurrencyBdt; }
			set { mLocalCurrencyBdt = value; }
		}
		public decimal InsuranceAmount
		{
			get{ return mInsuranceAmount; }
			set{ mInsuranceAmount = value; }
		}
		public decimal CustomInvoiceValue
		{
			get { return mCustomInvoiceValue; }
			set { mCustomInvoiceValue = value; }
		}
		public decimal CommInvoiceValue
		{
			get{ return mCommInvoiceValue; }
			set{ mCommInvoiceValue = value; }
		}
		public decimal CommInvoiceQty
		{
			get { return mCommInvoiceQty; }
			set { mCommInvoiceQty = value; }
		}
		public decimal CurrencyRate
		{
			get { return mCurrencyRate; }
			set { mCurrencyRate = value; }
		}
		public decimal GoodsReceivedQty
		{
			get{ return mGoodsReceivedQty; }
			set{ mGoodsReceivedQty = value; }
		}
		/// <summary>
		/// System.DateTime is the same type as DateTime from the using directive. The mixed
		/// spelling has no effect on behavior or on serialization.
		/// </summary>
		public System.DateTime BlAwbCnDate
		{
			get{ return mBlAwbCnDate; }
			set{ mBlAwbCnDate = value; }
		}
		public System.DateTime ClearingDate
		{
			get { return mClearingDate; }
			set { mClearingDate = value; }
		}
		public System.DateTime CommInvoiceDate
		{
			get{ return mCommInvoiceDate; }
			set{ mCommInvoiceDate = value; }
		}
		public System.DateTime BillOfEntryDate
		{
			get { return mBillOfEntryDate; }
			set { mBillOfEntryDate = value; }
		}
		public System.DateTime CurrencyFixingDate
		{
			get { return mCurrencyFixingDate; }
			set { mCurrencyFixingDate = value; }
		}
		public System.DateTime DocSendDate
		{
			get{ return mDocSendDate; }
			set{ mDocSendDate = value; }
		}
		public System.DateTime GoodsReceivedDate
		{
			get { return mGoodsReceivedDate; }
			set { mGoodsReceivedDate = value; }
		}
		public string Currency
		{
			get { return mCurrency; }
			set { mCurrency = value; }
		}
		/// <summary>
		/// LcAmount is one of the two values that ToString reports, so changing its type or meaning
		/// also changes the debug text of every Row.
		/// </summary>
		public decimal LcAmount
		{
			get { return mLcAmount; }
			set { mLcAmount = value; }
		}
		public string ModeOfPurchase
		{
			get { return mModeOfPurchase; }
			set { mModeOfPurchase = value; }
		}
		public string LcOpeningbank
		{
			get { return mLcOpeningbank; }
			set { mLcOpeningbank = value; }
		}
		public string LcOpeningbranch
		{
			get { return mLcOpeningbranch; }
			set { mLcOpeningbranch = value; }
		}
		public string LcApplicantName
		{
			get { return mLcApplicantName; }
			set { mLcApplicantName = value; }
		}
		public string InsuranceCompany
		{
			get { return mInsuranceCompany; }
			set { mInsuranceCompany = value; }
		}
		public string AdvisingBank
		{
			get { return mAdvisingBank; }
			set { mAdvisingBank = value; }
		}
		public string AdvisingBranch
		{
			get { return mAdvisingBranch; }
			set { mAdvisingBranch = value; }
		}
		public string AdvThroughBank
		{
			get { return mAdvThroughBank; }
			set { mAdvThroughBank = value; }
		}
		public string AdvThroughBranch
		{
			get { return mAdvThroughBranch; }
			set { mAdvThroughBranch = value; }
		}
		public string TransShipment
		{
			get { return mTransShipment; }
			set { mTransShipment = value; }
		}
		public string PartShipment
		{
			get { return mPartShipment; }
			set { mPartShipment = value; }
		}
		public string CountryOfOrigin
		{
			get { return mCountryOfOrigin; }
			set { mCountryOfOrigin = value; }
		}
		public string PortOfdesination
		{
			get { return mPortOfdesination; }
			set { mPortOfdesination = value; }
		}
		public string TransportationMode
		{
			get { return mTransportationMode; }
			set { mTransportationMode = value; }
		}
		public string DraftdrawnAt
		{
			get { return mDraftdrawnAt; }
			set { mDraftdrawnAt = value; }
		}
		public string LCANo
		{
			get { return mLCANo; }
			set { mLCANo = value; }
		}
		public string HsCode
		{
			get { return mHsCode; }
			set { mHsCode = value; }
		}
		public System.DateTime LastdateOfShipment
		{
			get{ return mLastdateOfShipment; }
			set{ mLastdateOfShipment = value; }
		}
		public System.DateTime LcExpiryDate
		{
			get{ return mLcExpiryDate; }
			set{ mLcExpiryDate = value; }
		}
		public System.DateTime EtdrDate
		{
			get{ return mEtdrDate; }
			set{ mEtdrDate = value; }
		}
		public System.DateTime EtaPortDate
		{
			get{ return mEtaPortDate; }
			set{ mEtaPortDate = value; }
		}
		public System.DateTime EtaFactoryDate
		{
			get{ return mEtaFactoryDate; }
			set{ mEtaFactoryDate = value; }
		}
		public string IndentorName
		{
			get { return mIndentorName; }
			set { mIndentorName = value; }
		}
		public string ProformaInvoiceNo
		{
			get { return mProformaInvoiceNo; }
			set { mProformaInvoiceNo = value; }
		}
		public string NameOfMaterials
		{
			get { return mNameOfMaterials; }
			set { mNameOfMaterials = value; }
		}
		public System.DateTime ProformaInvoiceDate
		{
			get{ return mProformaInvoiceDate; }
			set{ mProformaInvoiceDate = value; }
		}
		public string SupplierName
		{
			get { return mSupplierName; }
			set { mSupplierName = value; }
		}
		/// <summary>
		/// TotalIndentValue is the second value ToString reports. TotalIndentQty, below, is stored
		/// separately, and no code here links the two.
		/// </summary>
		public decimal TotalIndentValue
		{
			get{ return mTotalIndentValue; }
			set{ mTotalIndentValue = value; }
		}
		public decimal TotalIndentQty
		{
			get{ return mTotalIndentQty; }
			set{ mTotalIndentQty = value; }
		}
		public decimal LcOpeningMargin
		{
			get { return mLcOpeningMargin; }
			set { mLcOpeningMargin = value; }
		}
		public decimal LcClosingMargin
		{
			get{ return mLcClosingMargin; }
			set{ mLcClosingMargin = value; }
		}
		public decimal PntCost
		{
			get { return mPntCost; }
			set { mPntCost = value; }
		}
		public decimal BankComm
		{
			get{ return mBankComm; }
			set{ mBankComm = value; }
		}
		public decimal FccAmount
		{
			get { return mFccAmount; }
			set { mFccAmount = value; }
		}
		public decimal BankInt
		{
			get { return mBankInt; }
			set { mBankInt = value; }
		}
		public decimal OthersCost
		{
			get { return mOthersCost; }
			set { mOthersCost = value; }
		}
		public decimal AssessableValue
		{
			get{ return mAssessableValue; }
			set{ mAssessableValue = value; }
		}
		public decimal CustomDuty
		{
			get { return mCustomDuty; }
			set { mCustomDuty = value; }
		}
		public decimal VatAmount
		{
			get { return mVatAmount; }
			set { mVatAmount = value; }
		}
		public decimal AitAmount
		{
			get { return mAitAmount; }
			set { mAitAmount = value; }
		}
		public decimal IdscAmount
		{
			get { return mIdscAmount; }
			set { mIdscAmount = value; }
		}
		public decimal DfVat
		{
			get { return mDfVat; }
			set { mDfVat = value; }
		}
		public decimal SdAmount
		{
			get { return mSdAmount; }
			set { mSdAmount = value; }
		}
		public decimal PsiCharge
		{
			get { return mPsiCharge; }
			set { mPsiCharge = value; }
		}
		public decimal MiscExp
		{
			get { return mMiscExp; }
			set { mMiscExp = value; }
		}
		public decimal CfComm
		{
			get { return mCfComm; }
			set { mCfComm = value; }
		}
		public decimal CfLessComm
		{
			get { return mCfLessComm; }
			set { mCfLessComm = value; }
		}
		public decimal LcAmendentCost
		{
			get { return mLcAmendentCost; }
			set { mLcAmendentCost = value; }
		}
		public decimal TransportCost
		{
			get { return mTransportCost; }
			set { mTransportCost = value; }
		}
		public decimal HandlingCost
		{
			get { return mHandlingCost; }
			set { mHandlingCost = value; }
		}
		public decimal JettyCost
		{
			get { return mJettyCost; }
			set { mJettyCost = value; }
		}
		/// <summary>
		/// String.Format formats the decimals with the current culture. For example, LcAmount
		/// 1500.5 and TotalIndentValue 2000 give "Row(LcAmount=1500.5; TotalIndentValue=2000)"
		/// where the decimal separator is a point, and "1500,5" where it is a comma. The output
		/// includes no other field, so two Rows with the same two amounts print the same text.
		/// </summary>
		public override string ToString()
		{
			return String.Format("Row(LcAmount={0}; TotalIndentValue={1})", LcAmount, TotalIndentValue);
			}
		/// <summary>
		/// Returns 0 when obj is this very instance (the != here is a reference comparison,
		/// since Row does not overload it) or any other Row. Any other object gives -1, including
		/// null or an object of another type. It never returns 1. So a sort over Rows keeps no
		/// field-based order, and all Rows rank as equal. Make any change here with every sort or
		/// lookup that uses IComparable in mind.
		/// </summary>
		public int CompareTo(object obj)
		{
			if (this != obj && !(obj is Row))
				return -1;
			// Reaching this line means obj is this instance or another Row. No field is read, so a
			// Row with LcAmount 100 and one with LcAmount 900 still compare as 0, and a sort
			// leaves their relative order unspecified.
			return 0;
		}

	}
}
