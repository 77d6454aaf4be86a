/*
 * Holds the voucher rows of one order details section together with section totals, Symbol,
 * Section and DecimalPlaces. The totals are plain stored values and are never summed from the rows
 * here, so callers set them after filling the collection. ToString lists only the rows.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.OrderDetails
{
    [Serializable]
    public class VoucherRowCollection
        : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
        /// <summary>
        /// Field order has no effect on the properties: mTotalValue, which TotalValue just below
        /// reads, is declared further down the class.
        /// </summary>
        private decimal mTotalOrderQty;
        public decimal TotalValue
        {
            get { return mTotalValue; }
            set { mTotalValue = value; }
        }

        private decimal mTotalBalanceQty;
        public decimal TotalBalanceQty
        {
            get { return mTotalBalanceQty; }
            set { mTotalBalanceQty = value; }
        }

        public decimal TotalOrderQty
        {
            get { return mTotalOrderQty; }
            set { mTotalOrderQty = value; }
        }
        
        private decimal mTotalValue;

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

        private string mSection;
        public string Section
        {
            set { mSection = value; }
            get { return mSection; }
        }

        /// <summary>
        /// Writes each row's ToString on its own line; the totals, Section and Symbol are left out
        /// of this text.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IVoucherRow item)
            { s.AppendLine(item.ToString()); });
            return s.ToString();
        }

    }
}
