/*
 * Carries one item line for a ledger payment performance report: item name, unit symbol, quantity
 * and rate. It implements ILedgerItemDetailsRow through plain properties over private fields, with
 * no amount computed from Quantity and Rate.
 */
namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
    using System;

    /// <summary>
    /// Serializable, so the four private fields are what field-based formatters persist.
    /// </summary>
    [Serializable()]
    public class LedgerItemDetailsRow : ILedgerItemDetailsRow
    {
        #region Constructors

        public LedgerItemDetailsRow()
        {
        }

        #endregion

        #region Implementation of ILedgerItemDetailsRow

        #region ILedgerItemDetailsRow Members

        /// <summary>
        /// Stored independently of Quantity; a total such as 5 × 12.50 = 62.50 must be computed by
        /// the caller.
        /// </summary>
        public decimal Rate
        {
            get
            {
                return mRate;
            }
            set
            {
                mRate = value;
            }
        }

        public decimal Quantity
        {
            get
            {
                return mQuantity;
            }
            set
            {
                mQuantity = value;
            }
        }

        /// <summary>
        /// Free text with no check; null until set.
        /// </summary>
        public string Symbol
        {
            get
            {
                return mSymbol;
            }
            set
            {
                mSymbol = value;
            }
        }

        public string ItemName
        {
            get
            {
                return mItemName;
            }
            set
            {
                mItemName = value;
            }
        }

        #endregion

        #endregion

        #region Overridden Methods

        public override string ToString()
        {
            return null;
        }
        #endregion

        #region Private Variables

        private decimal mQuantity;
        private decimal mRate;
        private string mItemName;
        private string mSymbol;
        #endregion
    }
}
