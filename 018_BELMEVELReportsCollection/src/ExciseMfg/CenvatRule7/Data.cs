/*
 * Holds the data of one Rule 7 report as plain settable fields: the reporting period, the company
 * name, a collection of item rows, a collection of summary rows and two sets of decimal totals,
 * one kept in fields named mTot and one in fields named mSumTot. No member computes anything, so
 * the code that builds the report must fill the rows and every total itself, and the two sets are
 * never checked against each other or against the row collections. The class is marked
 * serializable, so a built instance can be passed or stored whole.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7
{
    [Serializable()]
	public class Data
	{
		#region Private Members

        /// <summary>
        /// Item rows and summary rows are separate collections, and both are null until assigned,
        /// since the fields have no initialisers and the class declares no constructor.
        /// </summary>
        private RowCollection mItemRows;
        private DateTime mFromDate;
        private DateTime mToDate;
        private SummaryRowCollection mSummaryRows;
        private decimal mTotCenvat;
        private decimal mTotSED;
        private decimal mTotAEDTTA;
        private decimal mTotAEDGSI;
        private decimal mTotADE;
        private decimal mTotCVD;
        /// <summary>
        /// The quantity total has no matching mSumTot field, unlike each duty total around it, so
        /// there are fourteen totals against thirteen sum totals.
        /// </summary>
        private decimal mTotQty;
        private decimal mTotEducationCess;
        private decimal mTotAEDTTW;
        private decimal mTotNCCD;
        private decimal mTotSecondaryEducationCess;
        private decimal mTotSAD;
        private decimal mTotEducationCessOnCVD;
        private decimal mTotSecondaryEducationCessOnCVD;
        /// <summary>
        /// Sum totals start here; each is exposed through a property named TotalSum plus the duty
        /// while its field is named mSumTot plus the duty, so TotalSumCVD reads and writes
        /// mSumTotCVD.
        /// </summary>
        private decimal mSumTotCenvat;
        private decimal mSumTotSED;
        private decimal mSumTotAEDTTA;
        private decimal mSumTotAEDGSI;
        private decimal mSumTotADE;
        private decimal mSumTotCVD;
        private decimal mSumTotEducationCess;
        private decimal mSumTotAEDTTW;
        private decimal mSumTotNCCD;
        private decimal mSumTotSecondaryEducationCess;
        private decimal mSumTotSAD;
        private decimal mSumTotEducationCessOnCVD;
        private decimal mSumTotSecondaryEducationCessOnCVD;

        /// <summary>
        /// Null until set; the class applies no default name.
        /// </summary>
        private string mCompanyName;
        #endregion

        #region Public Properties
        /// <summary>
        /// FromDate and ToDate are stored independently, with no check that FromDate is not after
        /// ToDate; both hold DateTime.MinValue when unset.
        /// </summary>
        public DateTime FromDate
        {
            get { return this.mFromDate; }
            set { this.mFromDate = value; }
        }

        public DateTime ToDate
        {
            get { return this.mToDate; }
            set { this.mToDate = value; }
        }

        public string CompanyName
        {
            get { return this.mCompanyName; }
            set { this.mCompanyName = value; }
        }
        public RowCollection ItemRows
        {
            get { return this.mItemRows; }
            set { this.mItemRows = value; }
        }

        public SummaryRowCollection SummaryRows
        {
            get { return this.mSummaryRows; }
            set { this.mSummaryRows = value; }
        }

        /// <summary>
        /// Every total defaults to zero, so an unset total cannot be told apart from a real zero
        /// amount.
        /// </summary>
        public decimal TotalADE
        {
            get { return this.mTotADE; }
            set { this.mTotADE = value; }
        }

        public decimal TotalAEDTTA
        {
            get { return this.mTotAEDTTA; }
            set { this.mTotAEDTTA = value; }
        }

        public decimal TotalAEDGSI
        {
            get { return this.mTotAEDGSI; }
            set { this.mTotAEDGSI = value; }
        }

        public decimal TotalAEDTTW
        {
            get { return this.mTotAEDTTW; }
            set { this.mTotAEDTTW = value; }
        }

        public decimal TotalCenvat
        {
            get { return this.mTotCenvat; }
            set { this.mTotCenvat = value; }
        }

        public decimal TotalCVD
        {
            get { return this.mTotCVD; }
            set { this.mTotCVD = value; }
        }

        public decimal TotalEducationCess
        {
            get { return this.mTotEducationCess; }
            set { this.mTotEducationCess = value; }
        }

        public decimal TotalNCCD
        {
            get { return this.mTotNCCD; }
            set { this.mTotNCCD = value; }
        }

        public decimal TotalSAD
        {
            get { return this.mTotSAD; }
            set { this.mTotSAD = value; }
        }

        public decimal TotalSED
        {
            get { return this.mTotSED; }
            set { this.mTotSED = value; }
        }

        public decimal TotalSecondaryEducationCess
        {
            get { return this.mTotSecondaryEducationCess; }
            set { this.mTotSecondaryEducationCess = value; }
        }

        public decimal TotalEducationCessOnCVD
        {
            get { return this.mTotEducationCessOnCVD; }
            set { this.mTotEducationCessOnCVD = value; }
        }

        public decimal TotalSecondaryEducationCessOnCVD
        {
            get { return this.mTotSecondaryEducationCessOnCVD; }
            set { this.mTotSecondaryEducationCessOnCVD = value; }
        }

        public decimal TotalQty
        {
            get { return this.mTotQty; }
            set { this.mTotQty = value; }
        }

        /// <summary>
        /// Each TotalSum property only reads and writes its own field, so setting a Total property
        /// or changing a row never updates it.
        /// </summary>
        public decimal TotalSumADE
        {
            get { return this.mSumTotADE; }
            set { this.mSumTotADE = value; }
        }

        public decimal TotalSumAEDTTA
        {
            get { return this.mSumTotAEDTTA; }
            set { this.mSumTotAEDTTA = value; }
        }

        public decimal TotalSumAEDGSI
        {
            get { return this.mSumTotAEDGSI; }
            set { this.mSumTotAEDGSI = value; }
        }

        public decimal TotalSumAEDTTW
        {
            get { return this.mSumTotAEDTTW; }
            set { this.mSumTotAEDTTW = value; }
        }

        public decimal TotalSumCenvat
        {
            get { return this.mSumTotCenvat; }
            set { this.mSumTotCenvat = value; }
        }

        public decimal TotalSumCVD
        {
            get { return this.mSumTotCVD; }
            set { this.mSumTotCVD = value; }
        }

        public decimal TotalSumEducationCess
        {
            get { return this.mSumTotEducationCess; }
            set { this.mSumTotEducationCess = value; }
        }

        public decimal TotalSumNCCD
        {
            get { return this.mSumTotNCCD; }
            set { this.mSumTotNCCD = value; }
        }

        public decimal TotalSumSAD
        {
            get { return this.mSumTotSAD; }
            set { this.mSumTotSAD = value; }
        }

        public decimal TotalSumSED
        {
            get { return this.mSumTotSED; }
            set { this.mSumTotSED = value; }
        }

        public decimal TotalSumSecondaryEducationCess
        {
            get { return this.mSumTotSecondaryEducationCess; }
            set { this.mSumTotSecondaryEducationCess = value; }
        }

        public decimal TotalSumEducationCessOnCVD
        {
            get { return this.mSumTotEducationCessOnCVD; }
            set { this.mSumTotEducationCessOnCVD = value; }
        }

        public decimal TotalSumSecondaryEducationCessOnCVD
        {
            get { return this.mSumTotSecondaryEducationCessOnCVD; }
            set { this.mSumTotSecondaryEducationCessOnCVD = value; }
        }

		#endregion

		#region Overrides
		/// <summary>
		/// Returns an empty string, so the object shows as blank text whatever its totals hold.
		/// </summary>
		public override string ToString()
		{
			return "";
		}
		#endregion
	}
}
