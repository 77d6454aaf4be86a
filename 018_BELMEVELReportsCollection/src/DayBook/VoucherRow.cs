/*
 * Holds one day-book voucher line as plain data for reports: every value is stored as given and
 * returned unchanged, with nothing computed or checked. Several names share one backing field:
 * Amount and VoucherAmount, LedgerName and Particulars, ChequeNo and ChNo, and the names the bank
 * reconciliation reads. Setting either name of a pair changes what both return. Unset fields keep
 * their defaults: null strings, zero amounts, false flags and DateTime.MinValue dates. ToString
 * gives a fixed tag, not the row's values.
 */
using System;

namespace BELMEVEL.Reports.Collection.DayBook
{
	[Serializable]
	public class VoucherRow : IVoucherRow
	{
		/// <summary>
		/// LineBalance is only stored here; nothing in this class derives it from the debit, credit
		/// or voucher amounts.
		/// </summary>
		private decimal mLineBalance;

		#region IVoucherRow Members

        public string ChNo
        {
            get { return mChNo; }
            set { mChNo = value; }
        }

        public DateTime EnteredOn
        {
            get { return mEnteredOn; }
            set { mEnteredOn = value; }
        }

        public decimal EligiblePercentage
        {
            get { return mEligiblePercentage; }
            set { mEligiblePercentage = value; }
        }
        
        public decimal LineBalance
        {
            get { return mLineBalance; }
            set { mLineBalance = value; }
        }

        public decimal ReceivedAmount
        {
            get { return mReceivedAmount; }
            set { mReceivedAmount = value; }
        }

        public decimal CommissionAmount
        {
            get { return mCommissionAmount; }
            set { mCommissionAmount = value; }
        }

        public decimal CommissionRate
        {
            get { return mCommissionRate; }
            set { mCommissionRate = value; }
        }

        public DateTime AlteredOn
        {
            get { return mAlteredOn; }
            set { mAlteredOn = value; }
        }

        public string EnteredBy
        {
            get { return mEnteredBy; }
            set { mEnteredBy = value; }
        }

        public string AlteredBy
        {
            get { return mAlteredBy; }
            set { mAlteredBy = value; }
        }

        /// <summary>
        /// Symbol (mSymbol) and CurrencySymbol (mCurrencySymbol) are two separate fields, so
        /// setting one leaves the other unchanged.
        /// </summary>
        public string Symbol
        {
            get { return mSymbol; }
            set { mSymbol = value; }
        }

		public DRADEREL.AccountingAllocations AccountingDetails
		{
			get{return mAccountingDetails;}
			set{mAccountingDetails = value;}
		}
		public DateTime VoucherDate
		{
			get{return voucherDate;}
			set{voucherDate = value;}
		}
		public string VoucherNo
		{
			get{return voucherNo;}
			set{voucherNo = value;}
		}
		public int VoucherID
		{
			get{return voucherID;}
			set{voucherID = value;}
		}
		public decimal AmountDr
		{
			get{return amountDr;}
			set{amountDr = value;}
		}
		public decimal AmountCr
		{
			get{return amountCr;}
			set{amountCr = value;}
		}
		public decimal ForexAmountDr
		{
			get{return forexAmountDr;}
			set{forexAmountDr = value;}
		}
		public decimal ForexAmountCr
		{
			get{return forexAmountCr;}
			set{forexAmountCr = value;}
		}
		public decimal VoucherAmount
		{
			get{return voucherAmount;}
			set{voucherAmount = value;}
		}
		public string VoucherType
		{
			get{return voucherType;}
			set{voucherType = value;}
		}
		public string Particulars
		{
			get{return particulars;}
			set{particulars = value;}
		}
		public string Narration
		{
			get{return narration;}
			set{narration = value;}
		}
		public string Abbr
		{
			get{return abbr;}
			set{abbr = value;}
		}
		/// <summary>
		/// BankDate and FormDate are kept as strings, so no date parsing or validation happens when
		/// they are set.
		/// </summary>
		public string BankDate
		{
			get{return bankDate;}
			set{bankDate = value;}
		}
		public string FormNo
		{
			get{return formNo;}
			set{formNo = value;}
		}
		public string SortPosition
		{
			get{return sortPosition;}
			set{sortPosition = value;}
		}
		public string FormDate
		{
			get{return formDate;}
			set{formDate = value;}
		}
		public bool FormStatus
		{
			get{return formStatus;}
			set{formStatus = value;}
		}
		public bool Optional
		{
			get{return optional;}
			set{optional = value;}
		}
		public bool Cancelled
		{
			get{return cancelled;}
			set{cancelled = value;}
		}
		/// <summary>
		/// Binary serialization of a row also serializes every field, including mAccountingDetails,
		/// so that type must be serializable as well.
		/// </summary>
		public string CurrencySymbol
		{
			get{return mCurrencySymbol;}
			set{mCurrencySymbol = value;}
		}
		#endregion

		#region Variable and Properties

		private int voucherID;
		private string mSymbol;
		private DateTime voucherDate;
		private decimal amountDr;
		private decimal amountCr;
		private decimal forexAmountDr;
		private decimal forexAmountCr;
		private decimal voucherAmount;
		private string voucherNo;
		private string voucherType;
		private string particulars;
		private string narration;
		private string abbr;
		private string bankDate;
		private string sortPosition;
		private string formNo;
		private string formDate;
		private bool formStatus;
		private bool optional;
		private bool cancelled;

		private DRADEREL.AccountingAllocations mAccountingDetails;

        private string mEnteredBy;
        private string mAlteredBy;
        private DateTime mAlteredOn;
        private DateTime mEnteredOn;
        private decimal mReceivedAmount;
        private decimal mCommissionRate;
        private decimal mCommissionAmount;
        private decimal mEligiblePercentage;
		private string mCurrencySymbol;

        private string mChNo;
		#endregion

        /// <summary>
        /// Amount reads and writes VoucherAmount, so the two can never differ; AmountDr and
        /// AmountCr are separate fields and are not kept in line with it.
        /// </summary>
        public decimal Amount { get { return VoucherAmount; } set { VoucherAmount = value; } }
        public string LedgerName { get { return Particulars; } set { Particulars = value; } }
        /// <summary>
        /// DRCR has its own field, so setting Debit or Credit does not update it, and it does not
        /// update them.
        /// </summary>
        public string DRCR { get; set; }
        public string ChequeNo { get { return ChNo; } set { ChNo = value; } }
        /// <summary>
        /// These six auto-properties each keep their own hidden field, unconnected to the named
        /// fields above, and they are serialized with the row.
        /// </summary>
        public string StringVch1 { get; set; }
        public string StringVch2 { get; set; }
        public string StringVch3 { get; set; }
        public string NumericVch1 { get; set; }
        public string NumericVch2 { get; set; }
        public string NumericVch3 { get; set; }
        /// <summary>The names the bank reconciliation reads (its ledger name is LedgerName): voucher type, id, date, debit and credit.</summary>
        public string Vchtype { get { return VoucherType; } set { VoucherType = value; } }
        public int ID { get { return VoucherID; } set { VoucherID = value; } }
        public DateTime Date_Renamed { get { return VoucherDate; } set { VoucherDate = value; } }
        /// <summary>
        /// Debit and Credit go through AmountDr and AmountCr, so a value set by either name is seen
        /// by the other.
        /// </summary>
        public decimal Debit { get { return AmountDr; } set { AmountDr = value; } }
        public decimal Credit { get { return AmountCr; } set { AmountCr = value; } }

        /// <summary>
        /// Always returns the constant "DAY_BOOK", so code that prints a row, or a collection that
        /// appends rows, gets only this tag.
        /// </summary>
        public override string ToString()
        {
            return "DAY_BOOK";
        }
    }
}
