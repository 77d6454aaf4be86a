#region Using Directives
using System;
#endregion

namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{
    [Serializable]
    public class MonthlyCashFlowRow : IMonthlyCashFlowRow
    {
        #region Declartion
        decimal mInflow;
        decimal mOutFlow;
        /// <summary>
        /// NettFlow is stored, not computed; nothing enforces Inflow minus OutFlow, so a caller
        /// changing either flow must also update this value.
        /// </summary>
        decimal mNettFlow;
        string mParticulars;
        /// <summary>
        /// RangeMin and RangeMax bound the period the row covers; no check keeps RangeMin at or
        /// before RangeMax.
        /// </summary>
        DateTime mRangeMin;
        DateTime mRangeMax;
        #endregion

        #region Properties
        public decimal NettFlow
        {
            get { return mNettFlow; }
            set { mNettFlow = value; }
        }

        public decimal OutFlow
        {
            get { return mOutFlow; }
            set { mOutFlow = value; }
        }

        public decimal Inflow
        {
            get { return mInflow; }
            set { mInflow = value; }
        }
        /// <summary>
        /// Name of the Ledger Account
        /// </summary>
        public string Particulars
        {
            get { return mParticulars; }
            set { mParticulars = value; }
        }

        public DateTime RangeMax
        {
            get { return mRangeMax; }
            set { mRangeMax = value; }
        }

        public DateTime RangeMin
        {
            get { return mRangeMin; }
            set { mRangeMin = value; }
        }
        /// <summary>The period's column key (W_start_end for a week) and its first day.</summary>
        public string ColumnID { get; set; }
        public DateTime StartDate { get; set; }
        /// <summary>Closing cash and bank balances at the period's end.</summary>
        public decimal CLCash { get; set; }
        public decimal CLBank { get; set; }
        /// <summary>Inflow, outflow and net up to this period.</summary>
        public DebitCreditRow GrandTotal { get; } = new DebitCreditRow();
        #endregion

        #region Casting
        /// <summary>
        /// It returns the Particulars Name
        /// </summary>
        /// <returns>Ledger Name</returns>
        public override string ToString()
        {
            // Returns the ledger name, so a row with Particulars unset gives null rather than
            // empty text.
            return mParticulars;
        }
        #endregion
    }
}
