/*
 * Holds the data for an RG23C Part 1 register report: the reporting period, company and item
 * identity, excise registration details, summary quantity figures and a collection of item rows.
 * Its members match the RG23APart1 Data class field for field, but the two are separate types in
 * different namespaces. Every accessor, including those written with braced setters, passes
 * straight through to its backing field without checks.
 */
#region Using Directives
using System;
#endregion

namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23CPart1
{
    /// <summary>
    /// With no declared constructor, a fresh instance has null strings and ItemRows,
    /// DateTime.MinValue for both dates and zero for every decimal.
    /// </summary>
    [Serializable]
    public class Data
    {
        RowCollection mItemRows;
        DateTime mFromDate;
        DateTime mToDate;
        string mCompanyName;
        string mItemName;
        string mUnit;
        string mChNo;
        string mRange;
        string mDivision;
        string mCommissionerate;
        string mExciseNo;
        string mECCCodeNo;
        /// <summary>
        /// Summary figures are kept as separate values. For example, an opening balance of 10 with
        /// 5 received and 3 issued is not turned into a total of 15 or a closing of 12 by this
        /// class, so those figures must be set explicitly.
        /// </summary>
        decimal mAbsOpBal;
        decimal mAbsQtyReceived;
        decimal mAbsTotal;
        decimal mAbsQtyIssued;
        decimal mAbsClosingBal;

        public DateTime FromDate
        {
            get { return mFromDate; }
            set { mFromDate = value; }
        }

        public DateTime ToDate
        {
            get { return mToDate; }
            set { mToDate = value; }
        }

        public string CompanyName
        {
            get { return mCompanyName; }
            set { mCompanyName = value; }
        }

        public string ItemName
        {
            get { return mItemName; }
            set { mItemName = value; }
        }

        public string Unit
        {
            get { return mUnit; }
            set { mUnit = value; }
        }

        public string ChNo
        {
            get { return mChNo; }
            set
            {
                mChNo = value;
            }
        }

        public string Range
        {
            get { return mRange; }
            set
            {
                mRange = value;
            }
        }

        public string Division
        {
            get { return mDivision; }
            set { mDivision = value; }
        }

        public string Commissionerate
        {
            get { return mCommissionerate; }
            set
            {
                mCommissionerate = value;
            }
        }

        public string ExciseNo
        {
            get { return mExciseNo; }
            set { mExciseNo = value; }
        }

        public string ECCCodeNo
        {
            get { return mECCCodeNo; }
            set
            {
                mECCCodeNo = value;
            }
        }

        public decimal AbsOpBal
        {
            get { return mAbsOpBal; }
            set { mAbsOpBal = value; }
        }

        public decimal AbsQtyReceived
        {
            get { return mAbsQtyReceived; }
            set
            {
                mAbsQtyReceived = value;
            }
        }

        public decimal AbsTotal
        {
            get { return mAbsTotal; }
            set
            {
                mAbsTotal = value;
            }
        }

        public decimal AbsQtyIssued
        {
            get { return mAbsQtyIssued; }
            set { mAbsQtyIssued = value; }
        }

        public decimal AbsClosingBal
        {
            get { return mAbsClosingBal; }
            set
            {
                mAbsClosingBal = value;
            }
        }

        /// <summary>
        /// ItemRows stays null until a collection is assigned.
        /// </summary>
        public RowCollection ItemRows
        {
            get { return mItemRows; }
            set { mItemRows = value; }
        }

        /// <summary>
        /// Yields "Data", the runtime type's short name, rather than any field value.
        /// </summary>
        public override string ToString()
        {
            return this.GetType().Name;
        }
    }
}
