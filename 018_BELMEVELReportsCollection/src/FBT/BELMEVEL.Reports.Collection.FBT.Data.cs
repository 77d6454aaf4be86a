/*
 * Holds FBT report data in two plain containers. VoucherRow is one line with a ledger, a category,
 * expenditure, recovery, fringe value and tax amounts. VoucherData is a set of such rows with
 * report-level totals. Neither class computes anything: each amount, including the totals and
 * TotalTaxPayable, is stored as given, and nothing here derives the totals from the rows. Both
 * classes are Serializable; ToString gives a row's section code, or the text of the collection or
 * "Null".
 */
using System;

namespace BELMEVEL.Reports.Collection.FBT
{
	#region Class VoucherRow : IVoucherRow
	/// <summary>
	/// Every field of the row is a value type or a string, so marking the class Serializable is
	/// enough for binary serialization.
	/// </summary>
	[Serializable()]
	public class VoucherRow : IVoucherRow
	{
		#region Members
		/// <summary>
		/// These fields have no access modifier and so are private; code reaches them only through
		/// the properties below.
		/// </summary>
		decimal mExpenditureAmount;
		decimal mAmountRecovered;
		decimal mNettExpenditure;
		decimal mValueOfFringe;
		decimal mPercentage;
		string mParticulars;
		string mSectionCode;
		int mCategoryID;
		int mLedgerID;
        decimal mFBT;
        decimal mSurcharge;
        decimal mEducationCess;
        decimal mTotalTax;
        /// <summary>
        /// The constructor does not assign this field, but as a decimal field it still starts at 0.
        /// </summary>
        decimal mAddlEducationCess;
        #endregion

        #region CTOR
        /// <summary>
        /// Goes through the property setters, which only store the value; it sets each amount and
        /// ID to zero and both strings to empty.
        /// </summary>
        public VoucherRow()
		{
            ExpenditureAmount = 0m;
            AmountRecovered = 0m;
            NettExpenditure = 0m;
            ValueOfFringe = 0m;
            Percentage = 0m;
            LedgerID = 0;
            // Particulars and SectionCode start empty rather than null, which differs from a
            // default string field, so ToString returns "" for a new row.
            Particulars = string.Empty;
            SectionCode = string.Empty;
            CategoryID = 0;
            FBT = 0m;
            Surcharge = 0m;
            EducationCess = 0m;
            TotalTax = 0m;
        }
		#endregion

		#region IVoucherRow Members
		public decimal AddlEducationCess
		{
		    get { return this.mAddlEducationCess; }
		    set { this.mAddlEducationCess = value; }
		}
        public int LedgerID
        {
            get { return this.mLedgerID; }
            set { this.mLedgerID = value; }
        }
        public int CategoryID
        {
            get { return this.mCategoryID; }
            set { this.mCategoryID = value; }
        }
        public decimal ExpenditureAmount
        {
            get { return this.mExpenditureAmount; }
            set { this.mExpenditureAmount = value; }
        }
        public decimal AmountRecovered
        {
            get { return this.mAmountRecovered; }
            set { this.mAmountRecovered = value; }
        }
        public decimal Percentage
        {
            get { return this.mPercentage; }
            set { this.mPercentage = value; }
        }
        public decimal ValueOfFringe
        {
            get { return this.mValueOfFringe; }
            set { this.mValueOfFringe = value; }
        }
        public decimal NettExpenditure
        {
            get { return this.mNettExpenditure; }
            set { this.mNettExpenditure = value; }
        }
        public decimal FBT
        {
            get { return this.mFBT; }
            set { this.mFBT = value; }
        }
        public decimal Surcharge
        {
            get { return this.mSurcharge; }
            set { this.mSurcharge = value; }
        }
        public decimal EducationCess
        {
            get { return this.mEducationCess; }
            set { this.mEducationCess = value; }
        }
        /// <summary>
        /// TotalTax is a stored value of its own; setting FBT, Surcharge, EducationCess or
        /// AddlEducationCess does not change it.
        /// </summary>
        public decimal TotalTax
        {
            get { return this.mTotalTax; }
            set { this.mTotalTax = value; }
        }
        public string Particulars
		{
			get { return this.mParticulars; }
			set { this.mParticulars = value; }
		}
		public string SectionCode
		{
			get { return this.mSectionCode; }
			set { this.mSectionCode = value; }
		}
		#endregion

		#region Base Members
		/// <summary>
		/// Returns the section code: empty for a new row, and null only if SectionCode was later
		/// set to null.
		/// </summary>
		public override string ToString()
		{
			return(this.mSectionCode);
		}
		#endregion
	}
	#endregion


    #region Class VoucherData : IVoucherData
    /// <summary>
    /// Serializable includes the row collection field, so the VoucherRowCollection type must also
    /// be serializable when this data is serialized.
    /// </summary>
    [Serializable()]
    public class VoucherData : IVoucherData
    {
        #region Members
        /// <summary>
        /// ToString tests this field for null; other code that reads VoucherRows receives the null
        /// unchanged.
        /// </summary>
        VoucherRowCollection mVoucherRows;
        decimal mTotalExpenditureAmount;
        decimal mTotalAmountRecovered;
        decimal mTotalNettExpenditure;
        decimal mTotalValueOfFringe;
        decimal mFringeBenifitTax;
        decimal mSurcharge;
        decimal mEducationCess;
        decimal mAdvanceTax;
        decimal mSelfAssessmentTax;
        decimal mTaxRegularAssessment;
        decimal mTotalTaxPayable;
        decimal mAddlEducationCess;
        #endregion

        #region CTOR
        /// <summary>
        /// Rows start as null, not as an empty collection, so callers must assign VoucherRows
        /// before adding to it.
        /// </summary>
        /// <summary>
        /// The voucher data of one FBT category for a period, to be filled with its rows by the
        /// report's data builder: a new, empty VoucherData (this library holds rows only and reads
        /// no database). Guess from frmLedgersOfFBTcategory, the only caller.
        /// </summary>
        public static VoucherData GetVoucherData(int categoryID, DateTime fromDate, DateTime toDate)
        {
            // Each call builds a separate instance with zero totals and no rows, so two reports
            // never share state through this method.
            return new VoucherData();
        }

        /// <summary>
        /// Writes the fields directly: every total becomes zero and the rows become null, while
        /// mAddlEducationCess keeps its default of 0.
        /// </summary>
        public VoucherData()
        {
            this.mVoucherRows = null;
            this.mTotalExpenditureAmount = 0;
            this.mTotalAmountRecovered = 0;
            this.mTotalNettExpenditure = 0;
            this.mTotalValueOfFringe = 0;
            this.mFringeBenifitTax = 0;
            this.mSurcharge = 0;
            this.mEducationCess = 0;
            this.mAdvanceTax = 0;
            this.mSelfAssessmentTax = 0;
            this.mTaxRegularAssessment = 0;
            this.mTotalTaxPayable = 0;
        }
        #endregion

        #region IVoucherData Members
        /// <summary>
        /// Each total is a stored value with no link to VoucherRows; adding rows leaves it
        /// unchanged until it is assigned.
        /// </summary>
        public decimal TotalExpenditureAmount
        {
            get { return this.mTotalExpenditureAmount; }
            set { this.mTotalExpenditureAmount = value; }
        }
        public decimal TotalAmountRecovered
        {
            get { return this.mTotalAmountRecovered; }
            set { this.mTotalAmountRecovered = value; }
        }
        public decimal TotalValueOfFringe
        {
            get { return this.mTotalValueOfFringe; }
            set { this.mTotalValueOfFringe = value; }
        }
        public decimal TotalNettExpenditure
        {
            get { return this.mTotalNettExpenditure; }
            set { this.mTotalNettExpenditure = value; }
        }
        public decimal FringeBenifitTax
        {
            get { return this.mFringeBenifitTax; }
            set { this.mFringeBenifitTax = value; }
        }
        public decimal Surcharge
        {
            get { return this.mSurcharge; }
            set { this.mSurcharge = value; }
        }
        public decimal EducationCess
        {
            get { return this.mEducationCess; }
            set { this.mEducationCess = value; }
        }
        public decimal AdvanceTax
        {
            get { return this.mAdvanceTax; }
            set { this.mAdvanceTax = value; }
        }
        public decimal SelfAssessmentTax
        {
            get { return this.mSelfAssessmentTax; }
            set { this.mSelfAssessmentTax = value; }
        }
        public decimal TaxRegularAssessment
        {
            get { return this.mTaxRegularAssessment; }
            set { this.mTaxRegularAssessment = value; }
        }
        /// <summary>
        /// TotalTaxPayable is not derived from FringeBenifitTax, Surcharge, EducationCess,
        /// AdvanceTax or the other amounts here; it holds whatever value was last assigned.
        /// </summary>
        public decimal TotalTaxPayable
        {
            get { return this.mTotalTaxPayable; }
            set { this.mTotalTaxPayable = value; }
        }
        /// <summary>
        /// Assigning replaces the whole collection reference; the setter does not check for null,
        /// so a null can be put back.
        /// </summary>
        public VoucherRowCollection VoucherRows
        {
            get { return this.mVoucherRows; }
            set { this.mVoucherRows = value; }
        }

        public decimal AddlEducationCess
        {
            get { return this.mAddlEducationCess; }
            set { this.mAddlEducationCess = value; }
        }
        #endregion

        #region Base Members
        public override string ToString()
        {
            // Gives the literal text "Null" when no rows are assigned, and otherwise the
            // collection's own ToString.
            return((this.mVoucherRows == null) ? "Null" : this.mVoucherRows.ToString());
        }
        #endregion
    }
    #endregion
}
