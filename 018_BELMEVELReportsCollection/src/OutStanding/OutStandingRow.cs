/*
 * A serializable outstanding report entry that keeps a set of totals (aging, opening, pending,
 * post-dated and final), sub-totals for opening, pending, post-dated and final, a collection of
 * voucher rows, and a single on-account VoucherRow. The class only stores these values: no total
 * is computed from the voucher rows, and no rule ties a sub-total to its total, so the filling
 * code must keep them consistent. The text form comes from OutStandingData.DataToString, which
 * receives this row.
 */
#region Namespaces
using System;

#endregion
namespace BELMEVEL.Reports.Collection.OutStanding
{
    [Serializable()]
    public class OutStandingRow : IOutStandingRow
    {
        #region Delegates & Events

        #endregion

        #region Fields
        /// <summary>
        /// Aging has a total but no matching sub-total field.
        /// </summary>
        private decimal mAgingTotal;

        private decimal mOpeningTotal;

        private decimal mPendingTotal;

        private decimal mPostDatedTotal;

        private decimal mFinalTotal;

        /// <summary>
        /// Sub-totals pair with the totals above by name; nothing here keeps the pairs in step.
        /// </summary>
        private decimal mSubOpening;
        private decimal mSubPending;
        private decimal mSubPostDated;
        private decimal mSubFinal;

        /// <summary>
        /// Voucher rows behind the totals; null until assigned.
        /// </summary>
        private VoucherRowCollection mVoucherRowDetail;

        /// <summary>
        /// On-account entry kept apart from VoucherRowDetail; null until assigned.
        /// </summary>
        private VoucherRow mOnAccounts;


        #endregion


        #region Constructors
        #endregion

        #region Properties
        public decimal FinalTotal
        {
            get { return mFinalTotal; }
            set { mFinalTotal = value; }
        }

        public decimal PostDatedTotal
        {
            get { return mPostDatedTotal; }
            set { mPostDatedTotal = value; }
        }

        public decimal PendingTotal
        {
            get { return mPendingTotal; }
            set { mPendingTotal = value; }
        }

        public decimal OpeningTotal
        {
            get { return mOpeningTotal; }
            set { mOpeningTotal = value; }
        }

        public decimal AgingTotal
        {
            get { return mAgingTotal; }
            set { mAgingTotal = value; }
        }

        public decimal SubFinal
        {
            get { return mSubFinal; }
            set { mSubFinal = value; }
        }

        public decimal SubPostDated
        {
            get { return mSubPostDated; }
            set { mSubPostDated = value; }
        }

        public decimal SubPending
        {
            get { return mSubPending; }
            set { mSubPending = value; }
        }

        public decimal SubOpening
        {
            get { return mSubOpening; }
            set { mSubOpening = value; }
        }

        public VoucherRowCollection VoucherRowDetail
        {
            get { return mVoucherRowDetail; }
            set { mVoucherRowDetail = value; }
        }

        public VoucherRow OnAccounts
        {
            get { return mOnAccounts; }
            set { mOnAccounts = value; }
        }
        #endregion

        #region Methods

        public override string ToString()
        {
            // Formatting is left to OutStandingData, so changes to the text layout belong there.
            return OutStandingData.DataToString(this);
        }
        #endregion
    }
}
