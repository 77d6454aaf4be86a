/*
 * Carries the figures for a day book report: ledger and voucher row collections, the opening,
 * current and closing amounts, debit, credit and commission totals, and a symbol string. The
 * caller fills all of these through plain properties. Nothing here derives one amount from
 * another, so any agreement between Closing, Opening and Current comes from whoever sets them.
 */
#region Using Directives
using System;
#endregion

namespace BELMEVEL.Reports.Collection.DayBook
{
    /// <summary>
    /// [Serializable] marks only this class, so serializing an instance also needs whatever Ledgers
    /// and VoucherRows hold to be serializable.
    /// </summary>
    [Serializable]
    public class VoucherData : IVoucherData
    {
        #region Declarations
        LedgerRowCollection mLedgers;
        VoucherRowCollection mVoucherRows;
        decimal mOpening;
        decimal mCurrent;
        decimal mClosing;
        decimal mAmountDrTotal;
        decimal mAmountCrTotal;
        decimal mLedgerOpening;
        decimal mCommissionTotal;
        string mSymbol;
        #endregion

        #region Properties
        public string Symbol
        {
            get { return mSymbol; }
            set { mSymbol = value; }
        }

        public decimal CommissionTotal
        {
            get { return mCommissionTotal; }
            set { mCommissionTotal = value; }
        }

        public LedgerRowCollection Ledgers
        {
            get { return mLedgers; }
            set { mLedgers = value; }
        }

        public VoucherRowCollection VoucherRows
        {
            get { return mVoucherRows; }
            set { mVoucherRows = value; }
        }

        public decimal Closing
        {
            get { return mClosing; }
            set { mClosing = value; }
        }

        public decimal Current
        {
            get { return mCurrent; }
            set { mCurrent = value; }
        }

        public decimal Opening
        {
            get { return mOpening; }
            set { mOpening = value; }
        }

        public decimal LedgerOpening
        {
            get { return mLedgerOpening; }
            set { mLedgerOpening = value; }
        }

        public decimal AmountCrTotal
        {
            get { return mAmountCrTotal; }
            set { mAmountCrTotal = value; }
        }

        public decimal AmountDrTotal
        {
            get { return mAmountDrTotal; }
            set { mAmountDrTotal = value; }
        }
        #endregion

        #region Constructor
        /// <summary>
        /// Leaves both collections null and every decimal at zero until they are set.
        /// </summary>
        public VoucherData()
        {
        }
        #endregion

        #region Casting
        /// <summary>
        /// Returns the constant "DayBook" whatever the instance's data.
        /// </summary>
        public override string ToString()
        {
            return "DayBook";
        }
        #endregion
    }
}
