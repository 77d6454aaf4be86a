/*
 * Holds one top-level row of a stock analysis report. It pairs inward and outward quantity and
 * value totals with their symbols and carries two nested row lists. Every property is a plain
 * get/set over a private field. The totals are not computed from StockAnalysisRows or
 * StockItemRows, so the code that fills the row must keep them consistent.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis
{
    using System;

    /// <summary>
    /// Serializable, so both nested list types must also be serializable for the row to be
    /// persisted by a field-based formatter.
    /// </summary>
    [Serializable]
    public class MainRow : IMainRow
    {
        #region Constructors

        /// <summary>
        /// Leaves both row lists null and all totals zero; callers must assign the lists before
        /// adding to them.
        /// </summary>
        public MainRow()
        {
        }

        #endregion

        #region Implementation of IMainRow

        /// <summary>
        /// Stored as given rather than summed from the nested rows; setting it does not affect any
        /// other total.
        /// </summary>
        public decimal OutValueTotal
        {
            get
            {
                return mOutValueTotal;
            }
            set
            {
                mOutValueTotal = value;
            }
        }

        public decimal InValueTotal
        {
            get
            {
                return mInValueTotal;
            }
            set
            {
                mInValueTotal = value;
            }
        }

        public decimal OutQtyTotal
        {
            get
            {
                return mOutQtyTotal;
            }
            set
            {
                mOutQtyTotal = value;
            }
        }

        public decimal InQtyTotal
        {
            get
            {
                return mInQtyTotal;
            }
            set
            {
                mInQtyTotal = value;
            }
        }

        /// <summary>
        /// OutSymbol and InSymbol are separate fields, so inward and outward figures can carry
        /// different symbols.
        /// </summary>
        public string OutSymbol
        {
            get
            {
                return mOutSymbol;
            }
            set
            {
                mOutSymbol = value;
            }
        }

        public string InSymbol
        {
            get
            {
                return mInSymbol;
            }
            set
            {
                mInSymbol = value;
            }
        }

        /// <summary>
        /// Starts null; the setter replaces the whole list rather than merging into an existing
        /// one.
        /// </summary>
        public StockAnalysisRowArrayList StockAnalysisRows
        {
            get
            {
                return mStockAnalysisRows;
            }
            set
            {
                mStockAnalysisRows = value;
            }
        }

        /// <summary>
        /// Independent of StockAnalysisRows; the two lists are filled and read separately.
        /// </summary>
        public StockItemRowArrayList StockItemRows
        {
            get
            {
                return mStockItemRows;
            }
            set
            {
                mStockItemRows = value;
            }
        }

        #endregion

        #region Overridden Methods

        public override string ToString()
        {
            return null;
        }
        #endregion

        #region Private Variables

        private decimal mInQtyTotal;
        private decimal mOutQtyTotal;
        private decimal mInValueTotal;
        private decimal mOutValueTotal;
        private string mInSymbol;
        private string mOutSymbol;
        private StockAnalysisRowArrayList mStockAnalysisRows;
        private StockItemRowArrayList mStockItemRows;
        #endregion
    }
}
