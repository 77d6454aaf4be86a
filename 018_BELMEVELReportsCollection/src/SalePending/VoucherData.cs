using System;

namespace BELMEVEL.Reports.Collection.SalePending
{
    /// <summary>
    /// Describes a Voucher Data for Invoice/Bills for All Sort Vouchers.Some Invoices Made and some not made.
    /// </summary>
    [Serializable()]
    public class VoucherData : IVoucherData
    {
        #region Private Members
        /// <summary>
        /// Vouchers whose inventory part is complete and those still pending are kept in two
        /// separate collections, each null until assigned.
        /// </summary>
        private IVoucherRowCollection mBillsMade;
        private IVoucherRowCollection mBillsNotMade;
        private decimal mTotalQty;
        private decimal mTotalInitialQty;
        /// <summary>
        /// A total of rates is stored as given, and no code here checks it against TotalValue or
        /// TotalQty.
        /// </summary>
        private decimal mTotalRate;
        private decimal mTotalValue;
        /// <summary>
        /// DecimalPlaces and Symbol describe how the totals are shown; no rounding is done here.
        /// </summary>
        private int mDecimalPlaces;
        private string mSymbol;
        #endregion

        #region Default Constructor
        /// <summary>
        /// No collection is created here, so BillsMade and BillsNotMade start out null.
        /// </summary>
        public VoucherData() { }
        #endregion

        #region Public Properties

        /// <summary>
        /// The vouchers the report lists, in the order they are shown (guess: the screen fills its
        /// grid from this one collection).
        /// </summary>
        public VoucherRowCollection VoucherRows { get; set; } = new VoucherRowCollection();

        /// <summary>
        /// Gets the Collection of Vouchers which have not 100% fulfilled their inventory part.
        /// </summary>
        public IVoucherRowCollection BillsNotMade {
            get { return this.mBillsNotMade; }
            set { this.mBillsNotMade = value; }
        }

        /// <summary>
        /// Gets the Collection of Vouchers which have been made and 100% fulfilled for their Inventory part.
        /// </summary>
        public IVoucherRowCollection BillsMade {
            get { return this.mBillsMade; }
            set { this.mBillsMade = value; }
        }

        /// <summary>
        /// Gets the value.
        /// </summary>
        public decimal TotalValue {
            get { return this.mTotalValue; }
            set { this.mTotalValue = value; }
        }

        /// <summary>
        /// Gets the rate.
        /// </summary>
        public decimal TotalRate {
            get { return this.mTotalRate; }
            set { this.mTotalRate = value; }
        }

        /// <summary>
        /// Gets the initial quantity.
        /// </summary>
        public decimal TotalInitialQty {
            get { return this.mTotalInitialQty; }
            set { this.mTotalInitialQty = value; }
        }

        /// <summary>
        /// Gets the quantity.
        /// </summary>
        public decimal TotalQty {
            get { return this.mTotalQty; }
            set { this.mTotalQty = value; }
        }

        /// <summary>
        /// Gets the Decimal Places.
        /// </summary>
        public int DecimalPlaces {
            get { return this.mDecimalPlaces; }
            set { this.mDecimalPlaces = value; }
        }

        /// <summary>
        /// Gets the Symbol (in case there is one).
        /// </summary>
        public string Symbol {
            get { return this.mSymbol; }
            set { this.mSymbol = value; }
        }

        #endregion

        #region Overrides
        /// <summary>
        /// Always returns an empty string; the collections must be examined directly.
        /// </summary>
        public override string ToString() {
            return "";
        }
        #endregion
    }
}
