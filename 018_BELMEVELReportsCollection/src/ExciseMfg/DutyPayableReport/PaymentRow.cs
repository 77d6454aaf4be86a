/*
 * Holds one payment line of the duty payable report: a voucher date, a serial number kept as text,
 * a ledger name and an amount, each a private field behind a plain get/set property with no
 * checks.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport
{
    [Serializable]
    public class PaymentRow
    {
        #region Private Data Members
        /// <summary>
        /// If never set, VoucherDate stays DateTime.MinValue and Amount stays zero, while SrNo and
        /// LedgerName stay null.
        /// </summary>
        private DateTime mVoucherDate;
        private string mSrNo;
        private string mLedgerName;
        private decimal mAmount;
        #endregion
        #region Public Properties
        public DateTime VoucherDate
        {
            get { return mVoucherDate; }
            set { mVoucherDate = value; }
        }
        public string SrNo
        {
            get { return mSrNo; }
            set { mSrNo = value; }
        }
        public string LedgerName
        {
            get { return mLedgerName; }
            set { mLedgerName = value; }
        }
        public decimal Amount
        {
            get { return mAmount; }
            set { mAmount = value; }
        }
        #endregion

    }
}
