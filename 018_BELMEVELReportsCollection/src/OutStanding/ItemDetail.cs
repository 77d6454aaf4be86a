/*
 * Holds one item line of an outstanding report: item name, quantity, rate and amount, plus Symbol
 * and DecimalPlaces. Amount is stored as given, not computed as Rate times Quantity, so the three
 * can disagree when a caller sets them separately.
 */
using System;

namespace BELMEVEL.Reports.Collection.OutStanding
{
    [Serializable]
    public class ItemDetail : IItemDetail 
    {
        #region IItemDetail Members
        private int mDecimalPlaces;
        public int DecimalPlaces
        {
            set { mDecimalPlaces = value; }
            get { return mDecimalPlaces; }
        }

        private string mSymbol;
        public string Symbol
        {
            set { mSymbol = value; }
            get { return mSymbol; }
        }

        private string mItemName;
        public string ItemName
        {
            set { mItemName = value; }
            get { return mItemName; }
        }

        private decimal mAmount;
        public decimal Amount
        {
            set { mAmount = value; }
            get { return mAmount; }
        }

        private decimal mQuantity;
        public decimal Quantity
        {
            set { mQuantity = value; }
            get { return mQuantity; }
        }

        private decimal mRate;
        public decimal Rate
        {
            set { mRate = value; }
            get { return mRate; }
        }

        #endregion

        /// <summary>
        /// Leaves out ItemName, Symbol and DecimalPlaces. The decimals print in the current culture
        /// with their full stored scale, not rounded to DecimalPlaces.
        /// </summary>
        public override string ToString()
        {
            return String.Format("Rate:{0},Quantity:{1},Amount:{2}", Rate, Quantity, Amount);
        }
    }
}
