using System;

namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{
    /// <summary>
    /// Monthly cash flow summary. Totals and averages are stored as given and are never derived
    /// from MonthlyCashFlowRows here, so callers must keep them consistent.
    /// </summary>
    [Serializable]
    public class MainRow : IMainRow 
    {
        #region IMainRow Members
        private decimal mInFlowTotal ;
        private decimal mOutFlowTotal;
        private decimal mNettFlowTotal;
        private decimal mAverageInflow ;
        private decimal mAverageOutFlow;
        private IMonthlyCashFlowRowCollection mMonthlyCashFlowRows;

        public decimal NettFlowTotal
        {
            set { mNettFlowTotal = value; }
            get { return mNettFlowTotal; }
        }

        public decimal OutFlowTotal
        {
            set { mOutFlowTotal  = value; }
            get { return mOutFlowTotal ; }
        }

        public decimal InFlowTotal
        {
            set { mInFlowTotal  = value; }
            get { return mInFlowTotal ; }
        }


        public decimal AverageOutFlow
        {
            set { mAverageOutFlow = value; }
            get { return mAverageOutFlow; }
        }

        public decimal AverageInflow
        {
            set { mAverageInflow  = value; }
            get { return mAverageInflow ; }
        }

        public IMonthlyCashFlowRowCollection MonthlyCashFlowRows
        {
            set { mMonthlyCashFlowRows = value; }
            get { return mMonthlyCashFlowRows; }
        }
        #endregion

        /// <summary>
        /// The averages and the row collection are left out of the text. Decimals use current
        /// culture formatting.
        /// </summary>
        public override string ToString()
        {
            return String.Format("InFlowTotal:{0},OutFlowTotal:{1},NettFlowTotal:{2}",
                InFlowTotal, OutFlowTotal, NettFlowTotal);
        }
    }
}
