/*
 * Defines the reorder-status report's rows and their typed collection. Row stores one stock item's
 * figures: closing stock, pending purchase orders, due sales orders, net available, reorder level,
 * shortfall, minimum reorder quantity and the quantity to order. None of these is computed here.
 * Whatever fills a Row must keep NettAvailable, ShortFall and OrderToBePlaced in step with the
 * other amounts. RowCollection adds only a ToString that lists its rows one per line.
 */
#region References

using System;
using System.Text;
using System.ComponentModel;
#endregion

namespace BELMEVEL.Reports.Collection.ReorderStatus
{
    #region RowCollection

    /// <summary>
    /// Typed collections are the preferred approach to this problem because
    ///  they allow binding to a typed property instead of just the generic
    ///  PropertyDescriptor list returned by GetItemProperties.
    /// </summary>
    [Serializable]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        /// <summary>
        /// Appends each row's text followed by a newline, so two rows give "A\nB\n" with a trailing
        /// newline, and an empty collection gives an empty string. A null item throws
        /// NullReferenceException at item.ToString().
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IRow item){                
                s.Append(item.ToString());
                s.Append("\n");
            });
            return s.ToString();
        }
    }

    #endregion

    [Serializable]
    public class Row : IRow
    {
        #region Private Members

        private string mStockItemID;
        private string mItemName;
        private string mSymbol;
        private decimal mClosingStock;
        private decimal mPurchaseOrderPending;
        private decimal mSalesOrderDue;
        private decimal mNettAvailable;
        /// <summary>
        /// Stored for whoever displays the quantities; nothing in this class rounds or formats with
        /// it, ToString included.
        /// </summary>
        private int mDecimalPlaces;
        private decimal mReorderLevel;
        private decimal mShortFall;
        private decimal mMinReorderQty;
        private decimal mOrderToBePlaced;

        #endregion

        #region  Properties
        
        public string Symbol
        {
            get { return mSymbol; }
            set { mSymbol = value; }
        }


        public string ItemName
        {
            get { return mItemName; }
            set { mItemName = value; }
        }

        public string StockItemID
        {
            get { return mStockItemID; }
            set { mStockItemID = value; }
        }
        
        public decimal NettAvailable
        {
            get { return mNettAvailable; }
            set { mNettAvailable = value; }
        }

        public decimal SalesOrderDue
        {
            get
            {
                return mSalesOrderDue;
            }
            set
            {
                mSalesOrderDue = value;
            }
        }


        public decimal PurchaseOrderPending
        {
            get { return mPurchaseOrderPending; }
            set { mPurchaseOrderPending = value; }
        }

        public decimal ClosingStock
        {
            get { return mClosingStock; }
            set { mClosingStock = value; }
        }

        public int DecimalPlaces
        {
            get
            {
                return mDecimalPlaces;
            }
            set
            {
                mDecimalPlaces = value;
            }
        }

        public decimal OrderToBePlaced
        {
            get
            {
                return mOrderToBePlaced;
            }
            set
            {
                mOrderToBePlaced = value;
            }
        }

        public decimal MinReorderQty
        {
            get
            {
                return mMinReorderQty;
            }
            set
            {
                mMinReorderQty = value;
            }
        }

        public decimal ShortFall
        {
            get
            {
                return mShortFall;
            }
            set
            {
                mShortFall = value;
            }
        }

        public decimal ReorderLevel
        {
            get
            {
                return mReorderLevel;
            }
            set
            {
                mReorderLevel = value;
            }
        }

		#endregion

		/// <summary>
		/// Prints ClosingStock with decimal's default formatting, ignoring DecimalPlaces; decimal
		/// keeps its stored scale, so 12.50 prints as 12.50.
		/// </summary>
		public override string ToString()
        {
			return "Row[" + mSymbol + " - " + mItemName + " - " + mClosingStock + "]";
        }

	}
}
