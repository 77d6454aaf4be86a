/*
 * Holds one stock item's transfer figures: quantity, effective rate, value and additional amount
 * for both inward and outward movement. ToString writes them as a <Row> fragment. CompareTo orders
 * rows by Symbol, so a sorted list of these rows comes out grouped by that text.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.TransferAnalysis
{
	[Serializable]
	public class Row : IComparable, IRow
	{
        #region Variables
        private string mSymbol;
        private decimal mInQuantity;
        private decimal mInEffectiveRate;
        private decimal mInValue;
        private decimal mOutQuantity;
        private decimal mOutEffectiveRate;
        private decimal mOutValue;
        private decimal mSumOfInAddlAmount;
        private decimal mSumOfOutAddlAmount;
        /// <summary>
        /// DecimalPlaces is stored and written out, but no amount in this class is rounded or
        /// formatted with it.
        /// </summary>
        private int mDecimalPlaces;
        private string mStockItemName;
        private int mStockItemID;
        #endregion

        #region public Properties
        public string Symbol
        {
            get { return mSymbol; }
            set { mSymbol = value; }
        }

        public decimal InValue
        {
            get { return mInValue; }
            set { mInValue = value; }
        }

        public decimal InEffectiveRate
        {
            get { return mInEffectiveRate; }
            set { mInEffectiveRate = value; }
        }

        public decimal InQuantity
        {
            get { return mInQuantity; }
            set { mInQuantity = value; }
        }

        public decimal OutValue
        {
            get { return mOutValue; }
            set { mOutValue = value; }
        }

        public decimal OutEffectiveRate
        {
            get { return mOutEffectiveRate; }
            set { mOutEffectiveRate = value; }
        }

        public decimal OutQuantity
        {
            get { return mOutQuantity; }
            set { mOutQuantity = value; }
        }

        public decimal SumOfOutAddlAmount
        {
            get { return mSumOfOutAddlAmount; }
            set { mSumOfOutAddlAmount = value; }
        }

        public decimal SumOfInAddlAmount
        {
            get { return mSumOfInAddlAmount; }
            set { mSumOfInAddlAmount = value; }
        }

        public int DecimalPlaces
        {
            get { return mDecimalPlaces; }
            set { mDecimalPlaces = value; }
        }
        
		public string StockItemName
		{
			get{return mStockItemName;}
			set{mStockItemName=value;}
		}

        public int StockItemID
        {
            get { return mStockItemID; }
            set { mStockItemID = value; }
        }
		#endregion

		#region ToString
        /// <summary>
        /// Amounts use decimal.ToString in the current culture with their stored scale, so 12.50
        /// prints as "12.50" whatever DecimalPlaces holds. Symbol and StockItemName go in as raw
        /// text, and a null value appends nothing, leaving an empty element.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);
            s.Append("<Row>");

            s.Append("<Symbol>");
            s.Append(this.Symbol);
            s.Append("</Symbol>");

            s.Append("<InValue>" + this.InValue.ToString() + "</InValue>");
            s.Append("<InEffectiveRate>" + this.InEffectiveRate.ToString() + "</InEffectiveRate>");
            s.Append("<InQuantity>" + this.InQuantity.ToString() + "</InQuantity>");
            s.Append("<OutValue>" + this.OutValue.ToString() + "</OutValue>");
            s.Append("<OutEffectiveRate>" + this.OutEffectiveRate.ToString() + "</OutEffectiveRate>");
            s.Append("<OutQuantity>" + this.OutQuantity.ToString() + "</OutQuantity>");
            s.Append("<SumOfInAddlAmount>" + this.SumOfInAddlAmount.ToString() + "</SumOfInAddlAmount>");
            s.Append("<SumOfOutAddlAmount>" + this.SumOfOutAddlAmount.ToString() + "</SumOfOutAddlAmount>");
            s.Append("<DecimalPlaces>" + this.DecimalPlaces.ToString() + "</DecimalPlaces>");

            s.Append("<StockItemName>");
            s.Append(this.StockItemName);
            s.Append("</StockItemName>");

            s.Append("<StockItemID>" + this.StockItemID.ToString() + "</StockItemID>");
            s.Append("</Row>");
            return s.ToString();
        }
        #endregion

        #region IComparable Members

        /// <summary>
        /// Compares Symbol with string.CompareTo, which is culture-sensitive. For example, "Box"
        /// against "Kg" returns a negative value, so "Box" sorts first.
        /// </summary>
        public int CompareTo(object obj)
        {
            // If obj is not a Row, the cast throws InvalidCastException. A null obj, or a null
            // Symbol on this row, makes the next line throw NullReferenceException.
            Row r = (Row)obj;
            return this.Symbol.CompareTo(r.Symbol);
        }

        #endregion
    }
}
