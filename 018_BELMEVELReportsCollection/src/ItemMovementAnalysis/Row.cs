/*
 * A serializable row of an item movement analysis, holding quantity, basic and effective rates,
 * value, name and ledger ID, and sortable by name through IComparable. Decimals start at zero and
 * Name at an empty string. No property derives one value from another, so Value is not computed
 * here from Quantity and a rate.
 */
using System;

namespace BELMEVEL.Reports.Collection.ItemMovementAnalysis {
    #region Row Class
    [Serializable]
    public class Row : IRow, IComparable {

        #region Members
        private decimal mQuantity = decimal.Zero;
        private decimal mBasicRate = decimal.Zero;
        private decimal mEffectiveRate = decimal.Zero;
        private decimal mValue = decimal.Zero;
        private string mName = string.Empty;
        private int mLedgerID;
        #endregion Members
        #region Properties

        public decimal Value {
            get { return mValue; }
            set { mValue = value; }
        }

        public decimal EffectiveRate {
            get { return mEffectiveRate; }
            set { mEffectiveRate = value; }
        }

        public decimal BasicRate {
            get { return mBasicRate; }
            set { mBasicRate = value; }
        }

        public decimal Quantity {
            get { return mQuantity; }
            set { mQuantity = value; }
        }

        public string Name {
            get { return mName; }
            set { mName = value; }
        }

        public int LedgerID
        {
            get { return mLedgerID; }
            set { mLedgerID = value; }
        }

        #endregion Properites
        #region Methods
        /// <summary>
        /// Returns an empty string, so this row adds no text to any joined ToString output.
        /// </summary>
        public override string ToString() {
            return "";
        }

        #region IComparable Members

        /// <summary>
        /// Orders rows by Name with culture-sensitive string.Compare, so "Bolt" sorts before "Nut",
        /// and a null Name sorts before any string. obj must be a Row: another type throws
        /// InvalidCastException, and null throws NullReferenceException when Name is read.
        /// </summary>
        public int CompareTo(object obj){
            return (string.Compare(this.Name, ((Row)obj).Name));
        }

        #endregion
        #endregion Methods
    }
    #endregion Row Class
}
