/*
 * Holds the depreciation report's rows together with eleven decimal totals, each kept as a plain
 * stored value behind a get/set property. Nothing in this class computes a total from the rows or
 * from other totals, so the code that fills it must set every figure itself and keep the figures
 * consistent with one another. The class is serializable, and its ToString shows only the
 * opening-balance total.
 */
using System;
namespace BELMEVEL.Reports.Collection.Depreciation
{
    /// <summary>
    /// Runtime serialization of this object also serializes whatever object mRows holds, so that
    /// object's type must be serializable too.
    /// </summary>
    [System.SerializableAttribute()]
    public class Data : IData 
    {
        /// <summary>
        /// No constructor assigns this field, so Rows returns null until a collection is set.
        /// </summary>
        private IRowCollection mRows;

        /// <summary>
        /// Decimal fields start at zero, so any total that is never set reads as 0.
        /// </summary>
        private decimal mTotalOpeningBalance;
        private decimal mTotalPurchaseAmount1;
        private decimal mTotalPurchaseAmount2;
        private decimal mTotalSalesAmount;
        private decimal mTotalClosingBalance;
        private decimal mTotalDepreciationOpening;
        private decimal mTotalDepreciationPurchaseAmount;
        private decimal mTotalDepreciationSalesAmount;
        private decimal mTotalDepreciationClosing;
        private decimal mTotalNetOpeningBalance;
        private decimal mTotalNetClosingBalance;  
        #region IData Members

        /// <summary>
        /// The setter stores the caller's collection reference, so changes made through either
        /// reference are seen by both.
        /// </summary>
        public IRowCollection Rows
        {
            get
            {
                return this.mRows;
            }
            set
            {
                this.mRows = value;
            }
        }

        /// <summary>
        /// Setting one total never updates another; for example, changing TotalClosingBalance
        /// leaves TotalNetClosingBalance as it was.
        /// </summary>
        public decimal TotalOpeningBalance
        {
            get
            {
                return this.mTotalOpeningBalance;
            }
            set
            {
                this.mTotalOpeningBalance = value;
            }
        }

        public decimal TotalPurchaseAmount1
        {
            get
            {
                return this.mTotalPurchaseAmount1;
            }
            set
            {
                this.mTotalPurchaseAmount1 = value;
            }
        }

        public decimal TotalPurchaseAmount2
        {
            get
            {
                return this.mTotalPurchaseAmount2;
            }
            set
            {
                this.mTotalPurchaseAmount2 = value;
            }
        }

        public decimal TotalSalesAmount
        {
            get
            {
                return this.mTotalSalesAmount;
            }
            set
            {
                this.mTotalSalesAmount = value;
            }
        }

        public decimal TotalClosingBalance
        {
            get
            {
                return this.mTotalClosingBalance;
            }
            set
            {
                this.mTotalClosingBalance = value;
            }
        }

        public decimal TotalDepreciationOpening
        {
            get
            {
                return this.mTotalDepreciationOpening;
            }
            set
            {
                this.mTotalDepreciationOpening = value;
            }
        }

        public decimal TotalDepreciationPurchaseAmount
        {
            get
            {
                return this.mTotalDepreciationPurchaseAmount;
            }
            set
            {
                this.mTotalDepreciationPurchaseAmount = value;
            }
        }

        public decimal TotalDepreciationSalesAmount
        {
            get
            {
                return this.mTotalDepreciationSalesAmount;
            }
            set
            {
                this.mTotalDepreciationSalesAmount = value;
            }
        }

        public decimal TotalDepreciationClosing
        {
            get
            {
                return this.mTotalDepreciationClosing;
            }
            set
            {
                this.mTotalDepreciationClosing = value;
            }
        }

        public decimal TotalNetOpeningBalance
        {
            get
            {
                return this.mTotalNetOpeningBalance;
            }
            set
            {
                this.mTotalNetOpeningBalance = value;
            }
        }

        public decimal TotalNetClosingBalance
        {
            get
            {
                return this.mTotalNetClosingBalance;
            }
            set
            {
                this.mTotalNetClosingBalance = value;
            }
        }

        #endregion
        /// <summary>
        /// Only the opening balance is shown, formatted with the current culture; 1250.50m keeps
        /// its scale and gives "1250.50".
        /// </summary>
        public override string ToString()
        {
            return this.TotalOpeningBalance.ToString();
        }
    }
}
