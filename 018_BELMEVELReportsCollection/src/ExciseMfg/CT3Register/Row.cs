/*
 * Holds one line of an excise CT3 register as a plain serializable record. It carries the dispatch
 * voucher date and AR3 number, the removing and destination factories, the B5 bond reference and
 * date, the description, quantity and consignee, the dates for following up the duplicate copy,
 * and the range, division and commissionarate. Every property is a bare get/set over its own
 * private field, so nothing is validated, trimmed or derived. The [Serializable] mark lets binary
 * serialization copy those private fields.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.CT3Register
{
    [Serializable]
    public class Row
    {
        #region Row Members

        /// <summary>
        /// DateTime is a value type, so this and every other date field reads DateTime.MinValue
        /// until it is set; a follow-up date left blank comes back as that value, never null.
        /// </summary>
        private DateTime mVoucherDate;
        public DateTime VoucherDate
        {
            get { return mVoucherDate; }
            set { mVoucherDate = value; }
        }

        private string mAr3No;
        public string Ar3No
        {
            get { return mAr3No; }
            set { mAr3No = value; }
        }

        private string mFactoryNameOfRemoval;
        public string FactoryNameOfRemoval
        {
            get { return mFactoryNameOfRemoval; }
            set { mFactoryNameOfRemoval = value; }
        }

        private string mFactoryAddressOfRemoval;
        public string FactoryAddressOfRemoval
        {
            get { return mFactoryAddressOfRemoval; }
            set { mFactoryAddressOfRemoval = value; }
        }

        private string mFactoryNameOfDestination;
        public string FactoryNameOfDestination
        {
            get { return mFactoryNameOfDestination; }
            set { mFactoryNameOfDestination = value; }
        }

        private string mFactoryAddressOfDestination;
        public string FactoryAddressOfDestination
        {
            get { return mFactoryAddressOfDestination; }
            set { mFactoryAddressOfDestination = value; }
        }

        private string mDescription;
        public string Description
        {
            get { return mDescription; }
            set { mDescription = value; }
        }

        private string mB5Bond;
        public string B5Bond
        {
            get { return mB5Bond; }
            set { mB5Bond = value; }
        }

        private string mDespatchToCo;
        public string DespatchToCo
        {
            get { return mDespatchToCo; }
            set { mDespatchToCo = value; }
        }

        /// <summary>
        /// Stored exactly as given; the row carries no unit or decimal-place setting, so rounding
        /// and display precision are left to whoever reads it.
        /// </summary>
        private decimal mNetQty;
        public decimal NetQty
        {
            get { return mNetQty; }
            set { mNetQty = value; }
        }

        /// <summary>
        /// The despatch, reminder and return dates of the duplicate are independent fields with no
        /// ordering check, so a return date earlier than the despatch date is kept as is.
        /// </summary>
        private DateTime mDuplicateDespatchDate;
        public DateTime DuplicateDespatchDate
        {
            get { return mDuplicateDespatchDate; }
            set { mDuplicateDespatchDate = value; }
        }

        private DateTime mDuplicateReminderDate;
        public DateTime DuplicateReminderDate
        {
            get { return mDuplicateReminderDate; }
            set { mDuplicateReminderDate = value; }
        }

        private DateTime mDuplicateReturnDate;
        public DateTime DuplicateReturnDate
        {
            get { return mDuplicateReturnDate; }
            set { mDuplicateReturnDate = value; }
        }

        private DateTime mB5BondDate;
        public DateTime B5BondDate
        {
            get { return mB5BondDate; }
            set { mB5BondDate = value; }
        }

        private string mRange;
        public string Range
        {
            get { return mRange; }
            set { mRange = value; }
        }

        private string mDivision;
        public string Division
        {
            get { return mDivision; }
            set { mDivision = value; }
        }

        private string mCommissionarate;
        public string Commissionarate
        {
            get { return mCommissionarate; }
            set { mCommissionarate = value; }
        }
        #endregion

        /// <summary>
        /// Gives diagnostic text for four fields only. String.Format prints a null string as empty
        /// and dates in the current culture, so a row with no Ar3No shows "Ar3No:," followed
        /// directly by the factory name.
        /// </summary>
        public override string ToString()
        {
            return String.Format("VoucherDate:{0},Ar3No:{1},Factory:{2},DuplicateReturnDate{3}",
                VoucherDate, Ar3No, FactoryNameOfRemoval, DuplicateReturnDate);
        }
    }
}
