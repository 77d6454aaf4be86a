/*
 * A serializable order-details row for one voucher line: voucher and due dates, tracking and order
 * numbers, party, stock item, godown, batch and unit symbol, quantities, rate, discount, amount,
 * an overdue count and a nested collection of detail rows. Every value is stored exactly as set;
 * nothing here derives Amount from quantity and rate or OverDue from the dates. CompareTo orders
 * rows by VoucherDate alone, so sorting gives date order, and rows sharing a date compare equal
 * whatever their other fields hold. The text form comes from OrderDetailData.RowToString, which
 * receives this row.
 */
#region Namespaces
using System;

#endregion
namespace BELMEVEL.Reports.Collection.OrderDetails
{
    /// <summary>
    /// Class having properties for all types of VoucherType
    /// </summary>
    [Serializable()]
    public class VoucherRow : IVoucherRow,
        IComparable
    {
        #region Events
        #endregion

        #region Variables
        
        /// <summary>
        /// Both dates hold DateTime.MinValue until set; only mVoucherDate takes part in CompareTo.
        /// </summary>
        private DateTime mVoucherDate, mDueOn;
        private string mTrackingNo;
        private string mPartyName;
        private string mBatchName;
        private string mGodownName;
        private string mSymbol;
        private string mOrderNo;
        private string mOrderUnique;
        private string mStockItemID;
        private string mStockItemName;
        /// <summary>
        /// Stored alongside the row; no rounding is applied to the decimal fields here.
        /// </summary>
        private int mDecimalPlaces;
        /// <summary>
        /// A plain stored count, not computed from mDueOn in this class.
        /// </summary>
        private int mOverDue;

        /// <summary>
        /// Independent stored values; for example, OrderQty 10 and Rate 5 do not make Amount 50
        /// unless the caller sets it.
        /// </summary>
        private decimal 
            mOrderQty,
            mBalancedQty,
            mRate,
            mDiscount,
            mAmount;

        /// <summary>
        /// Nested detail rows; null until assigned.
        /// </summary>
        private IDetailRowCollection mDetailRows;
		#endregion
        #region Constructors
        #endregion

        #region Properties
        /// <summary>
        /// Get/Set DueDate
        /// </summary>
        public DateTime DueOn
        { get { return mDueOn; } set { mDueOn = value; } }

        /// <summary>
        /// Get/Set OrderDate
        /// </summary>
        public DateTime VoucherDate
        { get { return mVoucherDate; } set { mVoucherDate = value; } }

        /// <summary>
        /// Get/Set StockItemName
        /// </summary>
        public string StockItemName
        { get { return mStockItemName; } set { mStockItemName = value; } }

        /// <summary>
        /// Get/Set StockItemID
        /// </summary>
        public string StockItemID
        { get { return mStockItemID; } set { mStockItemID = value; } }
        
        /// <summary>
        /// Get/Set OrderUnique
        /// </summary>
        public string OrderUnique
        { get { return mOrderUnique; } set { mOrderUnique = value; } }
        
        /// <summary>
        /// Get/Set OrderNo
        /// </summary>
        public string OrderNo
        { get { return mOrderNo; } set { mOrderNo = value; } }
        
        /// <summary>
        /// Get/Set Symbol
        /// </summary>
        public string Symbol
        { get { return mSymbol; } set { mSymbol = value; } }

        /// <summary>
        /// Get/Set GodownName
        /// </summary>
        public string GodownName
        { get { return mGodownName; } set { mGodownName = value; } }

        /// <summary>
        /// Get/Set BatchName
        /// </summary>
        public string BatchName
        { get { return mBatchName; } set { mBatchName = value; } }
        
        /// <summary>
        /// Get/Set PartyName
        /// </summary>
        public string PartyName
        { get { return mPartyName; } set { mPartyName = value; } }

        /// <summary>
        /// Get/Set TrackingNo
        /// </summary>
        public string TrackingNo
        { get { return mTrackingNo; } set { mTrackingNo = value; } }

        /// <summary>
        /// Get/Set OverDue
        /// </summary>
        public int OverDue
        { get { return mOverDue; } set { mOverDue = value; } }

        /// <summary>
        /// Get/Set DecimalPlaces
        /// </summary>
        public int DecimalPlaces
        { get { return mDecimalPlaces; } set { mDecimalPlaces = value; } }

        /// <summary>
        /// Get/Set Amount
        /// </summary>
        public decimal Amount
        { get { return mAmount; } set { mAmount = value; } }

        /// <summary>
        /// Get/Set Discount
        /// </summary>
        public decimal Discount
        { get { return mDiscount; } set { mDiscount = value; } }

        /// <summary>
        /// Get/Set Rate
        /// </summary>
        public decimal Rate
        { get { return mRate; } set { mRate = value; } }


        /// <summary>
        /// Get/Set BalancedQty
        /// </summary>
        public decimal BalancedQty
        { get { return mBalancedQty; } set { mBalancedQty = value; } }

        /// <summary>
        /// Get/Set OrderQty
        /// </summary>        
        public decimal OrderQty
        { get { return mOrderQty; } set { mOrderQty = value; } }

        /// <summary>
        /// Get/Set DetailRows
        /// </summary>        
        public IDetailRowCollection DetailRows
        { get { return mDetailRows; } set { mDetailRows = value; } }


 
        #endregion

        #region Methods
        public override string ToString()
        {
            // Formatting is left to OrderDetailData, so changes to the text layout belong there.
            return OrderDetailData.RowToString(this);
        }

        /// <summary>
        /// Compares by voucher date only. A row with an earlier VoucherDate gives a negative result
        /// and one with a later date gives a positive result.
        /// </summary>
        public int CompareTo(object obj)
        {
            // The as cast yields null both for a null argument and for any object that is not a
            // VoucherRow.
            VoucherRow other = obj as VoucherRow;
            // In either of those cases this row counts as greater, so it sorts after the other
            // object.
            if (other == null)
                return 1;
            // Equal dates return 0 even when order numbers or items differ, so the relative order
            // of same-day rows after a sort is not fixed.
            return mVoucherDate.CompareTo(other.mVoucherDate);
        }
        #endregion
    }

}
