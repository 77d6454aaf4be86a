/*
 * Holds one voucher line of a VAT analysis: voucher identity and date, party details, VAT amounts,
 * total invoice value and a party flag. Every member is a stored value with no calculation.
 * Comparing two rows looks only at the voucher date, so sorting a list of rows puts them in date
 * order. ToString shows the voucher ID.
 */
using System;
namespace BELMEVEL.Reports.Collection.GhanaVATAnalysis
{
    [System.SerializableAttribute()]
    public class Row :IRow, System.IComparable
    {
        /// <summary>
        /// Shows the numeric ID only; an ID of 42 gives "42".
        /// </summary>
        public override string ToString()
        {
            return this.VouchersID.ToString();
        }

        /// <summary>
        /// Strings start empty rather than null, and the date starts at DateTime.MinValue, so a row
        /// whose date is never set sorts before every dated row.
        /// </summary>
        private int mVouchersID = 0;
        private DateTime mVoucherDate = DateTime.MinValue;
        private string mPartyName = "";
        private string mVATRegnNumber = "";
        private string mVoucherType = "";

        private string mVoucherNumber = "";
        private decimal mVATApplicableValue = 0;
        private decimal mVATNotApplicableValue = 0;
        private decimal mVATCharged = 0;
        private decimal mTotalInvoiceValue = 0;
        private decimal mECVATCalculated = 0;
        private bool mIsEECParty = false;

        #region IComparable Members

        /// <summary>
        /// The argument is cast to Row, so an object of another type throws InvalidCastException,
        /// and a null argument fails when its date is read.
        /// </summary>
        public int CompareTo(object obj)
        {
            Row other = (Row)obj;
            // The full DateTime is compared, time of day included, so two vouchers on the same day
            // at different times do not compare equal.
            if (this.VoucherDate < other.VoucherDate)
            {
                return -1;
            }
            else if (this.VoucherDate > other.VoucherDate)
            {
                return 1;
            }
            // Rows with equal dates return 0, and a sort is then free to place them in either
            // order.
            return 0;
        }

        #endregion
        public int VouchersID
        {
            get { return this.mVouchersID; }
            set { this.mVouchersID = value; }
        }
        public DateTime VoucherDate
        {
            get { return this.mVoucherDate; }
            set { this.mVoucherDate = value; }
        }
        public string PartyName
        {
            get { return this.mPartyName; }
            set { this.mPartyName = value; }
        }
        public string VATRegnNumber
        {
            get { return this.mVATRegnNumber; }
            set { this.mVATRegnNumber = value; }
        }
        public string VoucherType
        {
            get { return this.mVoucherType; }
            set { this.mVoucherType = value; }
        }
        public string VoucherNumber
        {
            get { return this.mVoucherNumber; }
            set { this.mVoucherNumber = value; }
        }
        public decimal VATApplicableValue
        {
            get { return this.mVATApplicableValue; }
            set { this.mVATApplicableValue = value; }
        }
        public decimal VATNotApplicableValue
        {
            get { return this.mVATNotApplicableValue; }
            set { this.mVATNotApplicableValue = value; }
        }
        public decimal VATCharged
        {
            get { return this.mVATCharged; }
            set { this.mVATCharged = value; }
        }
        public decimal TotalInvoiceValue
        {
            get { return this.mTotalInvoiceValue; }
            set { this.mTotalInvoiceValue = value; }
        }
        public decimal ECVATCalculated
        {
            get { return this.mECVATCalculated; }
            set { this.mECVATCalculated = value; }
        }
        public bool IsEECParty
        {
            get { return this.mIsEECParty; }
            set { this.mIsEECParty = value; }
        }
    }
}
