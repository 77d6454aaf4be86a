/*
 * A serializable day book entry for one ledger, holding its name, opening balance, debit and
 * credit totals, and the voucher rows posted to it. All values are stored exactly as set: nothing
 * here adds up the vouchers or checks the totals against them, so whoever fills the row must keep
 * the two consistent. The text form comes from LedgerData.RowToString, which receives this row.
 */
#region NameSpaces

using System;

#endregion
namespace BELMEVEL.Reports.Collection.DayBook
{
    /// <summary>
    /// Class having properties for all type of Ledger
    /// </summary>
    [System.Serializable()]
    public class LedgerRow : ILedgerRow
    {
        #region Events
        #endregion

        #region Variables
        
        /// <summary>
        /// Voucher rows for this ledger; null until a caller assigns a collection.
        /// </summary>
        private VoucherRowCollection mVouchers;
        private string mLedgerName;
        /// <summary>
        /// These three balances are plain stored values, not sums worked out from Vouchers.
        /// </summary>
        private decimal mOpeningBalance, mTotalAmountCr, mTotalAmountDr;

		#endregion

        #region Constructors

        #endregion

        #region Properties

        /// <summary>
        /// Gets/Sets VoucherRowCollection
        /// </summary>
        public VoucherRowCollection Vouchers
        { get { return mVouchers; } set { mVouchers = value; } }

        /// <summary>
        /// Gets/Sets string
        /// </summary>
        public string LedgerName
        { get { return mLedgerName; } set { mLedgerName = value; } }

        /// <summary>
        /// Gets/Sets decimal
        /// </summary>
        public decimal OpeningBalance
        { get { return mOpeningBalance; } set { mOpeningBalance = value; } }

        /// <summary>
        /// Gets/Sets decimal
        /// </summary>
        public decimal TotalAmountDr
        { get { return mTotalAmountDr; } set { mTotalAmountDr = value; } }

        /// <summary>
        /// Gets/Sets  decimal
        /// </summary>
        public decimal TotalAmountCr
        { get { return mTotalAmountCr; } set { mTotalAmountCr = value; } }
        

        #endregion

        #region Methods
        public override string ToString()
        {
            // Formatting is left to LedgerData, so changes to the text layout belong there.
            return LedgerData.RowToString(this);
        }
        #endregion

    }

}
