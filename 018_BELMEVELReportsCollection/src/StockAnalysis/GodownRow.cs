/*
 * A serializable stock analysis row for one godown and batch, holding an ID, unit symbol, inward
 * and outward quantity, rate and value, and a sum of additional details. Values are stored as set;
 * value is not worked out from quantity and rate here. CompareTo sorts rows by godown, then batch,
 * then symbol, using ordinal string comparison, and breaks remaining ties by ID. The text form
 * comes from GodownRowData.RowToString.
 */
#region NameSpaces

using System;

#endregion

namespace BELMEVEL.Reports.Collection.StockAnalysis
{
    [System.Serializable()]
    public class GodownRow : IGodownRow,
        IComparable
    {
        #region Events
        #endregion

        #region Variables
       
        private int mID;
        private decimal mSumAdditionalDetails;
        /// <summary>
        /// Inward and outward figures are independent stored values, with no check that value
        /// equals quantity times rate.
        /// </summary>
        private decimal mInQty, mInRate, mInValue;
        private decimal mOutQty, mOutRate, mOutValue;

        private string
            mGodown,
            mBatch,
            mSymbol;

		#endregion

        #region Constructors
        #endregion

        #region Properties
        public int ID
        { get { return mID; } set { mID = value; } }

        public decimal SumAdditionalDetails
        { get { return mSumAdditionalDetails; } set { mSumAdditionalDetails = value; } }

        public decimal InValue
        { get { return mInValue; } set { mInValue = value; } }
        public decimal InRate
        { get { return mInRate; } set { mInRate = value; } }
        public decimal InQty
        { get { return mInQty; } set { mInQty = value; } }


        public decimal OutValue
        { get { return mOutValue; } set { mOutValue = value; } }
        public decimal OutRate
        { get { return mOutRate; } set { mOutRate = value; } }
        public decimal OutQty
        { get { return mOutQty; } set { mOutQty = value; } }

        public string Symbol
        { get { return mSymbol; } set { mSymbol = value; } }
        public string Batch
        { get { return mBatch; } set { mBatch = value; } }
        public string Godown
        { get { return mGodown; } set { mGodown = value; } }
        #endregion

        #region Methods
        public override string ToString()
        {
            // Formatting is left to GodownRowData, so changes to the text layout belong there.
            return GodownRowData.RowToString(this);
        }

        public int CompareTo(object obj)
        {
            GodownRow other = obj as GodownRow;
            // A null argument or any object that is not a GodownRow makes this row count as
            // greater.
            if (other == null)
                return 1;
            // Ordinal comparison is case-sensitive and compares character codes, so "B" sorts
            // before "a"; a null name sorts before any string.
            int result = string.Compare(mGodown, other.mGodown, StringComparison.Ordinal);
            // Only on an equal godown is the batch consulted; for example, godown "Main" with
            // batch "A" against "Main" with batch "B" gives a negative result.
            if (result == 0)
                result = string.Compare(mBatch, other.mBatch, StringComparison.Ordinal);
            if (result == 0)
                result = string.Compare(mSymbol, other.mSymbol, StringComparison.Ordinal);
            // ID is the last tie-breaker, so 0 comes back only when godown, batch, symbol and ID
            // all match.
            if (result == 0)
                result = mID.CompareTo(other.mID);
            return result;
        }
        #endregion
    }

}
