/*
 * Holds one stock voucher line: identifying text, voucher number and type, date, id, and inward,
 * outward, closing and consumption quantities and amounts. It also carries an optional collection
 * of pending rows. Every value is a plain field with a get/set property, and no figure is derived
 * from another here. ToString shows only Particulars.
 */
using System;

namespace BELMEVEL.Reports.Collection.StockVouchers
{
    [Serializable]
    public class VouchersRow : IVouchersRow
    {
        #region Fields
        #region Other Fields

        string mParticulars;
        string mVoucherType;
        string mVoucherNo;
        /// <summary>
        /// Narration starts as an empty string, so reading it before assignment never yields null.
        /// </summary>
        string mNarration=String.Empty;
        /// <summary>
        /// PendingRows is null until assigned. Callers must check for null before iterating.
        /// </summary>
        IPendingRowCollection mPendingRows;

        /// <summary>
        /// The closing figures are not computed from the inward, outward or consumption figures in
        /// this class. A change to one figure does not update the others.
        /// </summary>
        decimal mConsumption;
        decimal mClosingQty;
        decimal mClosingAmount;
        decimal mOutwardAmount;
        decimal mOutwardQty;
        decimal mInwardAmount;
        decimal mInwardQty;
        /// <summary>
        /// VouchersId is 0 until set, so 0 cannot be told apart from an id that was never set.
        /// </summary>
        int mVouchersId;

        /// <summary>
        /// VoucherDate defaults to the local time at construction rather than DateTime.MinValue. An
        /// unset row therefore carries its creation time.
        /// </summary>
        DateTime mVoucherDate=DateTime.Now;
        #endregion

        #endregion

        #region Properties
        public string Narration
        {
            get { return mNarration; }
            set { mNarration = value; }
        }
        public string VoucherNo
        {
            get { return mVoucherNo; }
            set { mVoucherNo = value; }
        }



        public string VoucherType
        {
            get { return mVoucherType; }
            set { mVoucherType = value; }
        }

        public string Particulars
        {
            get { return mParticulars; }
            set { mParticulars = value; }
        }

        public DateTime VoucherDate
        {
            get { return mVoucherDate; }
            set { mVoucherDate = value; }
        }
       

        public int VouchersId {
            get { return mVouchersId; }
            set { mVouchersId = value; }
        }

        
        public decimal InwardQty
        {
            get { return mInwardQty; }
            set { mInwardQty = value; }
        }

        public decimal InwardAmount
        {
            get { return mInwardAmount; }
            set { mInwardAmount = value; }
        }
        public decimal OutwardQty
        {
            get { return mOutwardQty; }
            set { mOutwardQty = value; }
        }

        public decimal OutwardAmount
        {
            get { return mOutwardAmount; }
            set { mOutwardAmount = value; }
        }


        public decimal ClosingAmount
        {
            get { return mClosingAmount; }
            set { mClosingAmount = value; }
        }
        public decimal ClosingQty
        {
            get { return mClosingQty; }
            set { mClosingQty = value; }
        }

        public decimal Consumption
        {
            get { return mConsumption; }
            set { mConsumption = value; }
        }

        public IPendingRowCollection PendingRows
        {
            get { return mPendingRows; }
            set { mPendingRows = value; }
        }


        #endregion

        #region FatalMethods

        /// <summary>
        /// This returns Particulars unchanged, so it returns null when Particulars was never set.
        /// </summary>
        public override string ToString()
        {
            return Particulars;
        }

        #endregion
    }
}
