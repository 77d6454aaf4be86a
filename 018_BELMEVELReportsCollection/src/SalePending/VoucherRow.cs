/*
 * One pending sale voucher line, holding the item, godown, batch, ledger, tracking number and date
 * together with quantity, rate, amount and optional detail rows. Apart from plain properties, its
 * only logic is CompareTo, which lets collections of these rows be sorted by item name, then
 * tracking number, then voucher date. ToString is handed off to DebugVisualizer.
 */
using System;

namespace BELMEVEL.Reports.Collection.SalePending
{
    [Serializable]
    public class VoucherRow : IComparable, IVoucherRow
    {
        #region private variables
        private int mStockItemID;
        private DateTime mVoucherDate;
        private string mTrackingNo;
        private string mItemName;
        private string mGodownName;
        private string mLedgerName;
        private string mSymbol;
        private string mBatchName;
        private string mTrackingGodownBatch;
        private int mDecimalPlaces;
        private decimal mPendingQty;
        private decimal mRate;
        private decimal mAmount;
        private decimal mInitialQuantity;
        /// <summary>
        /// Null until a caller assigns a collection; nothing in this class creates one.
        /// </summary>
        private DetailRowCollection mDetailRows;
        #endregion private variables

        #region properties
        public int StockItemID
        {
            get { return mStockItemID; }
            set { mStockItemID = value; }
        }

        public DateTime VoucherDate
        {
            get { return mVoucherDate; }
            set { mVoucherDate = value; }
        }

        public string TrackingGodownBatch
        {
            get { return mTrackingGodownBatch; }
            set { mTrackingGodownBatch = value; }
        }

        public string BatchName
        {
            get { return mBatchName; }
            set { mBatchName = value; }
        }

        public string Symbol
        {
            get { return mSymbol; }
            set { mSymbol = value; }
        }

        public string LedgerName
        {
            get { return mLedgerName; }
            set { mLedgerName = value; }
        }

        public string GodownName
        {
            get { return mGodownName; }
            set { mGodownName = value; }
        }

        public string ItemName
        {
            get { return mItemName; }
            set { mItemName = value; }
        }

        public string TrackingNo
        {
            get { return mTrackingNo; }
            set { mTrackingNo = value; }
        }

        public int DecimalPlaces
        {
            get { return mDecimalPlaces; }
            set { mDecimalPlaces = value; }
        }

        public decimal InitialQuantity
        {
            get { return mInitialQuantity; }
            set { mInitialQuantity = value; }
        }
        public decimal Amount
        {
            get { return mAmount; }
            set { mAmount = value; }
        }
        public decimal Rate
        {
            get { return mRate; }
            set { mRate = value; }
        }
        public decimal PendingQty
        {
            get { return mPendingQty; }
            set { mPendingQty = value; }
        }

        public DetailRowCollection DetailRows
        {
            get { return mDetailRows; }
            set { mDetailRows = value; }
        }
        #endregion

        #region methods
        public override string ToString()
        {
            return DebugVisualizer.ToString(this);
        }
        #endregion

        #region IComparable Members

        /// <summary>
        /// Orders rows by three keys in turn: item name, then tracking number, then voucher date.
        /// For example, ("Bolt", "T1", 5 Mar) against ("Bolt", "T1", 1 Mar) reaches the date step
        /// and returns a positive value. ("Axle", …) against ("Bolt", …) is negative whatever the
        /// tracking numbers and dates.
        /// </summary>
        public int CompareTo(object obj)
        {
            VoucherRow voucherRow;

            voucherRow = obj as VoucherRow;
            // An argument that is null or of another type throws, so sorting a collection that
            // holds nulls or mixed types fails instead of ordering them.
            if (voucherRow == null)
                throw new InvalidOperationException("VoucherRow types are only comparable.");

            // The item name is the primary key. string.Compare is culture-sensitive and places a
            // null name before any non-null one.
            if (this.mItemName != voucherRow.mItemName)
                return string.Compare(this.mItemName, voucherRow.mItemName);

            if (this.TrackingNo != voucherRow.TrackingNo)
                return string.Compare(this.mTrackingNo, voucherRow.mTrackingNo);

            return DateTime.Compare(this.mVoucherDate, voucherRow.mVoucherDate);
        }

        #endregion
    }
}
