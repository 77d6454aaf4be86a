/*
 * Holds one RG23A Part 1 register report: the period, company and item details, excise
 * registration fields, a set of summary quantities and the item rows. Every property reads and
 * writes its backing field directly, with no validation or derivation.
 */
#region Using Directives
using System;
#endregion

namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23APart1
{
    /// <summary>
    /// No constructor is declared, so a new instance starts with ItemRows and all strings null,
    /// both dates at DateTime.MinValue and all decimals at zero.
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
        /// The Abs fields are stored independently, and nothing here computes AbsTotal or
        /// AbsClosingBal from the opening balance, receipts and issues. Any agreement between them
        /// comes from the caller.
        /// </summary>
        decimal mAbsOpBal;
        decimal mAbsQtyReceived;
        decimal mAbsTotal;
        decimal mAbsQtyIssued;
        decimal mAbsClosingBal;

        /// <summary>
        /// FromDate and ToDate are not checked against each other.
        /// </summary>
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
            set { mChNo = value; }
        }

        public string Range
        {
            get { return mRange; }
            set { mRange = value; }
        }

        public string Division
        {
            get { return mDivision; }
            set { mDivision = value; }
        }

        public string Commissionerate
        {
            get { return mCommissionerate; }
            set { mCommissionerate = value; }
        }

        public string ExciseNo
        {
            get { return mExciseNo; }
            set { mExciseNo = value; }
        }

        public string ECCCodeNo
        {
            get { return mECCCodeNo; }
            set { mECCCodeNo = value; }
        }

        public decimal AbsOpBal
        {
            get { return mAbsOpBal; }
            set { mAbsOpBal = value; }
        }

        public decimal AbsQtyReceived
        {
            get { return mAbsQtyReceived; }
            set { mAbsQtyReceived = value; }
        }

        public decimal AbsTotal
        {
            get { return mAbsTotal; }
            set { mAbsTotal = value; }
        }

        public decimal AbsQtyIssued
        {
            get { return mAbsQtyIssued; }
            set { mAbsQtyIssued = value; }
        }

        public decimal AbsClosingBal
        {
            get { return mAbsClosingBal; }
            set { mAbsClosingBal = value; }
        }

        /// <summary>
        /// Callers reading ItemRows get null unless a collection was assigned.
        /// </summary>
        public RowCollection ItemRows
        {
            get { return mItemRows; }
            set { mItemRows = value; }
        }

        /// <summary>
        /// Returns the runtime type's short name. That is "Data" here and also for the RG23CPart1
        /// class of the same name, so the string does not tell the two registers apart.
        /// </summary>
        public override string ToString()
        {
            return this.GetType().Name;
        }
    }
}
