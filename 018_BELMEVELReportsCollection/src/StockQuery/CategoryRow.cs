/*
 * Holds one stock item line of a stock query by category: ID, name, symbol, quantity, cost and
 * sale price. All values are stored as assigned, and no total such as quantity times cost is
 * derived here.
 */
using System;

namespace BELMEVEL.Reports.Collection.StockQuery
{
    [Serializable]
    public class CategoryRow : ICategoryRow
    {
        #region Private Members

        private string mID;
        private string mItemName;
        private string mSymbol;
        private decimal mQuantity;
        private decimal mCost;
        private decimal mSalePrice;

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

        public string ID
        {
            get { return mID; }
            set { mID = value; }
        }
        
        public decimal SalePrice
        {
            get { return mSalePrice; }
            set { mSalePrice = value; }
        }

        public decimal Cost
        {
            get
            {
                return mCost;
            }
            set
            {
                mCost = value;
            }
        }


        public decimal Quantity
        {
            get { return mQuantity; }
            set { mQuantity = value; }
        }

        #endregion

        /// <summary>
        /// Identifies the row by symbol and name only, so the quantity and prices never appear in
        /// its text; null parts print as empty.
        /// </summary>
        public override string ToString()
        {
            return "CategoryRow[" + mSymbol + " - " + mItemName + "]";
        }
    }    

}
