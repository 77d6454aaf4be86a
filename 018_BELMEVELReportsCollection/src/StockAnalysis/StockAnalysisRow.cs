/*
 * One node of a stock analysis tree. For its particulars it holds inward and outward quantity,
 * rate, value, unit symbol and decimal places, a summed additional-details figure, and two child
 * lists: nested analysis rows and stock item rows. The tree is built by the caller assigning those
 * lists; this class neither creates nor walks them. CompareTo sorts sibling rows by particulars
 * only, and ToString prints the figures but not the children.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.StockAnalysis
{
    [Serializable]
    public class StockAnalysisRow : IStockAnalysisRow, IComparable
    {
        #region Public Methods
        public StockAnalysisRow()
        {
        }
        #endregion 

        #region Properties

        public int ID
        {
            get { return this.mID; }
            set { this.mID = value; }
        }

        public decimal SumAdditionalDetails
        {
            get { return this.mSumAdditionalDetails; }
            set { this.mSumAdditionalDetails = value; }
        }

        public decimal InValue
        {
            get { return this.mInValue; }
            set { this.mInValue = value; }
        }
        public decimal InRate
        {
            get { return this.mInRate; }
            set { this.mInRate = value; }
        }
        public decimal InQty
        {
            get { return this.mInQty; }
            set { this.mInQty = value; }
        }

        public decimal OutValue
        {
            get { return this.mOutValue; }
            set { this.mOutValue = value; }
        }
        public decimal OutRate
        {
            get { return this.mOutRate; }
            set { this.mOutRate = value; }
        }
        public decimal OutQty
        {
            get { return this.mOutQty; }
            set { this.mOutQty = value; }
        }

        public string OutSymbol
        {
            get { return this.mOutSymbol; }
            set { this.mOutSymbol = value; }
        }
        public string InSymbol
        {
            get { return this.mInSymbol; }
            set { this.mInSymbol = value; }
        }

        public string Particulars
        {
            get { return this.mParticulars; }
            set { this.mParticulars = value; }
        }

        /// <summary>
        /// Child analysis rows at the next level down. Both child lists stay null until a caller
        /// assigns them, so code walking the tree must check for null.
        /// </summary>
        public StockAnalysisRowArrayList StockAnalysisRows
        {
            get { return mStockAnalysisRows; }
            set { mStockAnalysisRows = value; }
        }

        public StockItemRowArrayList StockItemRows
        {
            get { return mStockItemRows; }
            set { mStockItemRows = value; }
        }
        #endregion Properties

        public override string ToString()
        {
            StringBuilder s;

            s = new StringBuilder();
            s.Append("StockAnalysisRow { ");

            s.Append("ID=" + mID + ", ");
            s.Append("SumAdditionalDetails=" + mSumAdditionalDetails + ", ");
            s.Append("InValue=" + mInValue + ", ");
            s.Append("InRate=" + mInRate + ", ");
            s.Append("InQty=" + mInQty + ", ");
            s.Append("OutValue=" + mOutValue + ", ");
            s.Append("OutRate=" + mOutRate + ", ");
            s.Append("OutQty=" + mOutQty + ", ");
            s.Append("OutSymbol=" + mOutSymbol + ", ");
            s.Append("InSymbol=" + mInSymbol + ", ");
            s.Append("Particulars=" + mParticulars);
            s.Append(" }");

            return s.ToString();
        }

        #region IComparable Members

        /// <summary>
        /// The only sort key is Particulars, compared with culture-sensitive string.Compare, and a
        /// null value sorts before any text. For example, "Cement" against "Steel" is negative. Two
        /// rows with equal particulars return 0, and List.Sort is not stable, so their relative
        /// order after sorting is not kept.
        /// </summary>
        public int CompareTo(object obj)
        {
            StockAnalysisRow row = obj as StockAnalysisRow;

            // A null argument or one of another type throws rather than comparing, so every
            // element of a sorted list must be a StockAnalysisRow.
            if (row == null)
                throw new InvalidOperationException("StockAnalysisRow types are only comparable.");

            return string.Compare(this.mParticulars, row.Particulars);
        }

        #endregion
        #region private variables

        //columns
        private int mID;
        /// <summary>
        /// Decimal-place values for each side. Unlike the other columns, they are left out of
        /// ToString output.
        /// </summary>
        private int mInDecimalPlaces;
        private int mOutDecimalPlaces;
        private decimal mSumAdditionalDetails;
        /// <summary>
        /// Quantity, rate and value are stored separately on each side. Nothing here computes value
        /// from quantity times rate, so callers keep the three consistent.
        /// </summary>
        private decimal mInQty;
        private decimal mInRate;
        private decimal mInValue;
        private decimal mOutQty;
        private decimal mOutRate;
        private decimal mOutValue;
        private string mParticulars;
        private string mInSymbol;
        private string mOutSymbol;

        // child nodes
        private StockAnalysisRowArrayList mStockAnalysisRows;
        private StockItemRowArrayList mStockItemRows;

        public int InDecimalPlaces
        {
            get { return mInDecimalPlaces; }
            set { mInDecimalPlaces = value; }
        }

        public int OutDecimalPlaces
        {
            get { return mOutDecimalPlaces; }
            set { mOutDecimalPlaces = value; }
        }

        #endregion private variables

    }
}
