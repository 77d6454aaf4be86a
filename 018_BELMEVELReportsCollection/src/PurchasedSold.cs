using System;

namespace BELMEVEL.Reports.Collection
{
	namespace StockQuery
    {
        /// <summary>
        /// PurchasedSold represents a purhased or sold item
        /// </summary>
        [Serializable()]
        public class PurchasedSold : IPurchasedSold
        {
			#region Private Vars
			private string stag;
			private decimal mQuantity;
			private decimal mRate;
			private DateTime mVoucherDate;
			private string mLedgername;
			private string mSymbol;
			#endregion
			/// <summary>
			/// Constructor
			/// </summary>
			/// <param name="tag">the string tag of this item. Used to differentiate between Purchased and Sold items.</param>
			public PurchasedSold(string tag)
			{
				stag = tag;
			}
	
			/// <summary>
			/// The rate of this item 
			/// </summary>
			public decimal Rate
			{
				get {return mRate;}
				set {mRate = value;}
			}
			/// <summary>
			/// The quantity of this item 
			/// </summary>
			public decimal Quantity
			{
				get {return mQuantity;}
				set {mQuantity = value;}
			}
			/// <summary>
			/// The voucher date of this item
			/// </summary>
			public DateTime VoucherDate
			{
				get {return mVoucherDate;}
				set {mVoucherDate = value;}
			}
			/// <summary>
			/// Symbol used in the display of quantities.
			/// </summary>
			public string Symbol
			{
				get {return mSymbol;}
				set {mSymbol = value;}
			}
			/// <summary>
			/// Ledger Name
			/// </summary>
			public string Ledgername
			{
				get {return mLedgername;}
				set {mLedgername = value;}
			}
			/// <summary>
			/// Returns the string representation of the purchases
			/// </summary>
			/// <returns>Quantity Symbol</returns>
			public override string ToString()
			{
				// Decimal.ToString uses the current culture, so the separator follows the thread
				// culture. For example, Quantity 12.5 with Symbol "kg" gives "12.5 kg" under an
				// English culture. A null Symbol leaves a trailing space.
				return this.Quantity.ToString() + " " + this.Symbol;
			}
		}
	}
}
