/*
 * Carries one RG23A Part II report: header text for the party and its excise jurisdiction, the
 * reporting period, a collection of item rows, and five money figures (opening balance, credit,
 * total, debit, closing balance) for each of three heads, basic excise, cess and misc. Every value
 * is set from outside through plain properties. Nothing here computes one figure from another or
 * checks that they agree, so whoever fills the object must keep the totals and closing balances
 * consistent. ToString hands off to the row collection.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23A_PartII
{
    /// <summary>
    /// With [Serializable], field-based serializers write these private fields by name, so renaming
    /// a field changes the stored form.
    /// </summary>
    [Serializable]
    public class Data
    {
        #region Private Data Members
        /// <summary>
        /// Null until ItemRows is set; ToString dereferences it, so calling ToString before then
        /// throws NullReferenceException.
        /// </summary>
        RowCollection mItemRows;
        /// <summary>
        /// FromDate and ToDate stay DateTime.MinValue when never set, and nothing checks that
        /// FromDate falls on or before ToDate.
        /// </summary>
        DateTime mFromDate;
        DateTime mToDate;
        string mName;
        string mRange;
        string mDivision;
        string mEccCodeNo;
        string mCExRegnNo;
        string mCommisionerate;
        /// <summary>
        /// The fifteen decimals form a grid of five figures by three heads, and all start at zero.
        /// The names use the Op, Cr, Total, Dr and Cl prefixes, but the cess closing field is named
        /// ClBalAmtCess, so refer to it by that exact name.
        /// </summary>
        decimal mOpBalBasicExcise;
        decimal mOpBalCess;
        decimal mOpBalMisc;
        decimal mCrAmtBasicExcise;
        decimal mCrAmtCess;
        decimal mCrAmtMisc;
        decimal mTotalBasicExcise;
        decimal mTotalCess;
        decimal mTotalMisc;
        decimal mDrAmtBasicExcise;
        decimal mDrAmtCess;
        decimal mDrAmtMisc;
        decimal mClBalBasicExcise;
        decimal mClBalAmtCess;
        decimal mClBalMisc;

        #endregion
        #region Public Properties
        public decimal OpBalBasicExcise
        {
            set { mOpBalBasicExcise = value; }
            get { return mOpBalBasicExcise; }
        }

        public decimal OpBalCess
        {
            set { mOpBalCess = value; }
            get { return mOpBalCess; }
        }

        public decimal OpBalMisc
        {
            set { mOpBalMisc = value; }
            get { return mOpBalMisc; }
        }

        public decimal CrAmtBasicExcise
        {
            set { mCrAmtBasicExcise = value; }
            get { return mCrAmtBasicExcise; }
        }
    
        public decimal CrAmtCess
        {
            set { mCrAmtCess = value; }
            get { return mCrAmtCess; }
        }
        public decimal CrAmtMisc
        {
            set { mCrAmtMisc = value; }
            get { return mCrAmtMisc; }
        }

        public decimal TotalBasicExcise
        {
            set { mTotalBasicExcise = value; }
            get { return mTotalBasicExcise; }
        }

        public decimal TotalCess
        {
            set { mTotalCess = value; }
            get { return mTotalCess; }
        }

        public decimal TotalMisc
        {
            set { mTotalMisc = value; }
            get { return mTotalMisc; }
        }

        public decimal DrAmtBasicExcise
        {
            set { mDrAmtBasicExcise = value; }
            get { return mDrAmtBasicExcise; }
        }

        public decimal DrAmtCess
        {
            set { mDrAmtCess = value; }
            get { return mDrAmtCess; }
        }

        public decimal DrAmtMisc
        {
            set { mDrAmtMisc = value; }
            get { return mDrAmtMisc; }
        }

        public decimal ClBalBasicExcise
        {
            set { mClBalBasicExcise = value; }
            get { return mClBalBasicExcise; }
        }

        public decimal ClBalAmtCess
        {
            set { mClBalAmtCess = value; }
            get { return mClBalAmtCess; }
        }

        public decimal ClBalMisc
        {
            set { mClBalMisc = value; }
            get { return mClBalMisc; }
        }
        public DateTime FromDate
        {
            set { mFromDate = value; }
            get { return mFromDate; }
        }
        public DateTime ToDate
        {
            set { mToDate = value; }
            get { return mToDate; }
        }
        public string Commisionerate
        {
            set { mCommisionerate = value; }
            get { return mCommisionerate; }
        }
        public string Name
        {
            set { mName = value; }
            get { return mName; }
        }
        public string Range
        {
            set { mRange = value; }
            get { return mRange; }
        }
        public string Division
        {
            set { mDivision = value; }
            get { return mDivision; }
        }
        public string EccCodeNo
        {
            set { mEccCodeNo = value; }
            get { return mEccCodeNo; }
        }
        public string CExRegnNo
        {
            set { mCExRegnNo = value; }
            get { return mCExRegnNo; }
        }
        public RowCollection ItemRows
        {
            set { mItemRows = value; }
            get { return mItemRows; }
        }
        #endregion
        /// <summary>
        /// Returns only the item rows' text; the header strings, dates and balances are left out.
        /// </summary>
        public override string ToString()
        {
            return this.mItemRows.ToString();
        }
    }
}
