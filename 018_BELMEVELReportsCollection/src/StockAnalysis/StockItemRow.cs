/*
 * Describes one stock item's movement: inward and outward quantity, rate and value, its symbol and
 * particulars, a batch flag and a list of godown rows beneath it. ToString flattens the item and
 * then each godown row into one line. CompareTo lets a list of items be sorted by their combined
 * inward plus outward value, smallest first.
 */
using System;
using System.Text;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;

namespace BELMEVEL.Reports.Collection.StockAnalysis
{
	[Serializable]
    public class StockItemRow: IStockItemRow, IComparable
	{
		#region Implementation

		private int mID;
        public int DecimalPlaces
        {
            get;
            set;
        }

        public int ID
        {
            get
            {
                return mID;
            }
            set
            {
                mID = value;
            }
        }

        private decimal mSumAdditionalDetails;
        public decimal SumAdditionalDetails
        {
            get
            {
                return mSumAdditionalDetails;
            }
            set
            {
                mSumAdditionalDetails = value; 
            }
        }

        private decimal mInValue;
        /// <summary>
        /// InValue and OutValue are stored independently of quantity and rate; nothing checks that
        /// value equals quantity times rate.
        /// </summary>
        public decimal InValue
        {
            get
            {
                return mInValue;
            }
            set
            {
                mInValue = value;
            }
        }

        private decimal mInRate;
        public decimal InRate
        {
            get
            {
                return mInRate;
            }
            set
            {
                mInRate = value;
            }
        }

        private decimal mInQty;
        public decimal InQty
        {
            get
            {
                return mInQty;
            }
            set
            {
                this.mInQty = value;
            }
        }


        private decimal mOutValue;
        public decimal OutValue
        {
            get
            {
                return mOutValue;
            }
            set
            {
                mOutValue = value;
            }
        }

        private decimal mOutRate;
        public decimal OutRate
        {
            get
            {
                return mOutRate;
            }
            set
            {
                mOutRate = value;
            }
        }

        private decimal mOutQty;
        public decimal OutQty
        {
            get
            {
                return mOutQty;
            }
            set
            {
                mOutQty = value;
            }
        }

        private string mSymbol;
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

        private string mParticulars;
        public string Particulars
        {
            get
            {
                return mParticulars;
            }
            set
            {
                mParticulars = value;
            }
        }

        private bool mMaintainBatches;
        public bool MaintainBatches
        {
            get
            {
                return mMaintainBatches;
            }
            set
            {
                mMaintainBatches = value;
            }
        }

        /// <summary>
        /// Null until assigned. ToString walks this list, so it must be set, even if empty, before
        /// the item is printed.
        /// </summary>
        private GodownRowArrayList mGodownRows;
        public GodownRowArrayList GodownRows
        {
            get
            {
                return mGodownRows;
            }
            set
            {
                mGodownRows = value;
            }
        }
        #endregion

		#region Constructor

		public StockItemRow()
		{
		}
		#endregion

		#region Overrides

		/// <summary>
		/// For example, Symbol "A", Particulars "Bolt", InQty 2, InRate 5, InValue 10 and zero
		/// outward figures give "A - Bolt 2 5 10 0 0 0 ". Each godown row's text is then added
		/// straight after the trailing space. Decimals print with the scale they were stored with,
		/// so 2.00m shows as "2.00".
		/// </summary>
		public override string ToString()
		{
            StringBuilder s = new StringBuilder();
            s.Append(this.Symbol);
            s.Append(" - ");
            s.Append(this.Particulars);
            s.Append(" ");
            s.Append(this.InQty);
            s.Append(" ");
            s.Append(this.InRate);
            s.Append(" ");
            s.Append(this.InValue);
            s.Append(" ");
            s.Append(this.OutQty);
            s.Append(" ");
            s.Append(this.OutRate);
            s.Append(" ");
            s.Append(this.OutValue);
            s.Append(" ");

            // Each element is cast to GodownRow, so any other type in the list throws
            // InvalidCastException. A null GodownRows throws NullReferenceException.
            foreach (GodownRow item in GodownRows)
            {
                s.Append(item.ToString());
            }
            return s.ToString();
		}
		#endregion

        /// <summary>
        /// Compares the OutValue + InValue sums of the two rows. A row with In 10 and Out 5 (sum
        /// 15) against one with In 20 and Out 0 (sum 20) returns -1. Rows whose sums match return 0
        /// even when the split differs, such as 15 + 0 and 5 + 10.
        /// </summary>
        public int CompareTo(object obj)
        {
            // The cast throws InvalidCastException for any other type. A null argument passes the
            // cast and then throws on t.OutValue.
            StockItemRow t = (StockItemRow)obj;
            if ((this.OutValue+this.InValue) > (t.OutValue+t.InValue))
                return 1;
            if ((this.OutValue+this.InValue) < (t.OutValue+t.InValue))
                return -1;
            return 0;
        }
    }



}
