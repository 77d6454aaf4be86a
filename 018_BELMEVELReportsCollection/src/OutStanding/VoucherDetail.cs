/*
 * Holds one voucher against an outstanding bill as plain fields behind get and set properties,
 * with no checks or derived values, and turns it into a single line of text.
 * VoucherDetailCollection calls ToString on each item and puts a newline after every one.
 */
using System;

namespace BELMEVEL.Reports.Collection.OutStanding
{
    /// <summary>
    /// One voucher that settled or raised part of a bill, with its item lines.
    /// </summary>
    [Serializable]
    public class VoucherDetail : IVoucherDetail
    {
        private decimal mAmount;
        private string mCurrencySymbol;
        /// <summary>
        /// This is null until assigned, because nothing in this class creates the collection.
        /// </summary>
        private ItemDetailCollection mQuantityDetails;
        /// <summary>
        /// When unset this is DateTime.MinValue, and ToString still prints it as a date.
        /// </summary>
        private DateTime mVoucherDate;
        private int mVoucherID;
        private string mVoucherNo;
        private string mVoucherType;
        private bool mUseForGainLoss;
        private bool mUseForCompound;

        public decimal Amount
        {
            get { return mAmount; }
            set { mAmount = value; }
        }

        public string CurrencySymbol
        {
            get { return mCurrencySymbol; }
            set { mCurrencySymbol = value; }
        }

        public ItemDetailCollection QuantityDetails
        {
            get { return mQuantityDetails; }
            set { mQuantityDetails = value; }
        }

        public DateTime VoucherDate
        {
            get { return mVoucherDate; }
            set { mVoucherDate = value; }
        }

        public int VoucherID
        {
            get { return mVoucherID; }
            set { mVoucherID = value; }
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

        public bool UseForGainLoss
        {
            get { return mUseForGainLoss; }
            set { mUseForGainLoss = value; }
        }

        public bool UseForCompound
        {
            get { return mUseForCompound; }
            set { mUseForCompound = value; }
        }

        public override string ToString()
        {
            // The date goes through ToShortDateString, so its format follows the current culture.
            // CurrencySymbol, QuantityDetails, VoucherID and the two flags are left out of the
            // text. For example, a Receipt numbered 12 for 500 gives
            // "VoucherType:Receipt,VoucherNo:12," then the short date, then ",Amount:500".
            return String.Format("VoucherType:{0},VoucherNo:{1},VoucherDate:{2},Amount:{3}",
                VoucherType, VoucherNo, VoucherDate.ToShortDateString(), Amount);
        }
    }
}
