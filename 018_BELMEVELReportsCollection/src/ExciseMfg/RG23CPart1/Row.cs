namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23CPart1
{
    using System;

    /// <summary>
    /// Marked Serializable, so field-based formatters persist the private fields by name; renaming
    /// or retyping a field breaks reading data saved earlier.
    /// </summary>
    [Serializable()]
    public class Row
    {
        #region Constructors

        /// <summary>
        /// Leaves every string property null and every numeric property zero until the caller sets
        /// it.
        /// </summary>
        public Row ()
		{}


        #endregion

        #region Properties

        #region Public

        /// <summary>
        /// Set by the caller; the row never numbers itself, so duplicate or missing numbers are not
        /// detected here.
        /// </summary>
        public int SrNo
        {
            get
            {
                return mSrNo;
            }
            set
            {
                mSrNo = value;
            }
        }

        /// <summary>
        /// Stored as text, not DateTime, so no parsing or range check happens, and sorting on it
        /// orders by characters: "10/01" comes before "9/01".
        /// </summary>
        public string DateReceipt
        {
            get
            {
                return mDateReceipt;
            }
            set
            {
                mDateReceipt = value;
            }
        }

        public string DescOfCapitalGoods
        {
            get
            {
                return mDescOfCapitalGoods;
            }
            set
            {
                mDescOfCapitalGoods = value;
            }
        }

        public string MarksAndNoBrandName
        {
            get
            {
                return mMarksAndNoBrandName;
            }
            set
            {
                mMarksAndNoBrandName = value;
            }
        }

        /// <summary>
        /// Decimal, so fractional quantities are kept exactly; no sign check is made, and negative
        /// values are stored as given.
        /// </summary>
        public decimal QtyReceived
        {
            get
            {
                return mQtyReceived;
            }
            set
            {
                mQtyReceived = value;
            }
        }

        public string BillofEntryInvoiceNo
        {
            get
            {
                return mBillofEntryInvoiceNo;
            }
            set
            {
                mBillofEntryInvoiceNo = value;
            }
        }

        /// <summary>
        /// Date paired with BillofEntryInvoiceNo; the two are independent fields and nothing checks
        /// that both or neither are set.
        /// </summary>
        public string BillofEntryInvoiceDate
        {
            get
            {
                return mBillofEntryInvoiceDate;
            }
            set
            {
                mBillofEntryInvoiceDate = value;
            }
        }

        public string ManufacturerName
        {
            get
            {
                return mManufacturerName;
            }
            set
            {
                mManufacturerName = value;
            }
        }

        public string ManufacturerAddress
        {
            get
            {
                return mManufacturerAddress;
            }
            set
            {
                mManufacturerAddress = value;
            }
        }

        /// <summary>
        /// ManufacturerRange, ManufacturerDivision and ManufacturerCommissionerate are separate
        /// free-text fields with no link between them.
        /// </summary>
        public string ManufacturerRange
        {
            get
            {
                return mManufacturerRange;
            }
            set
            {
                mManufacturerRange = value;
            }
        }

        public string ManufacturerDivision
        {
            get
            {
                return mManufacturerDivision;
            }
            set
            {
                mManufacturerDivision = value;
            }
        }

        public string ManufacturerCommissionerate
        {
            get
            {
                return mManufacturerCommissionerate;
            }
            set
            {
                mManufacturerCommissionerate = value;
            }
        }

        public string DateOfVerification
        {
            get
            {
                return mDateOfVerification;
            }
            set
            {
                mDateOfVerification = value;
            }
        }

        public string ManufacturerChitInvNo
        {
            get
            {
                return mManufacturerChitInvNo;
            }
            set
            {
                mManufacturerChitInvNo = value;
            }
        }

        public string ManufacturerChitInvDate
        {
            get
            {
                return mManufacturerChitInvDate;
            }
            set
            {
                mManufacturerChitInvDate = value;
            }
        }

        /// <summary>
        /// Holds whatever quantity the caller supplies; it is not compared with QtyReceived.
        /// </summary>
        public decimal ManufacturerFinalProductQty
        {
            get
            {
                return mManufacturerFinalProductQty;
            }
            set
            {
                mManufacturerFinalProductQty = value;
            }
        }

        public string InstallPlace
        {
            get
            {
                return mInstallPlace;
            }
            set
            {
                mInstallPlace = value;
            }
        }

        public string InstallDate
        {
            get
            {
                return mInstallDate;
            }
            set
            {
                mInstallDate = value;
            }
        }

        public string DateOfStartUse
        {
            get
            {
                return mDateOfStartUse;
            }
            set
            {
                mDateOfStartUse = value;
            }
        }

        /// <summary>
        /// The OnPaymentDuty No, Date and Qty trio parallels the OtherWise trio below; both
        /// describe a removal but are stored independently.
        /// </summary>
        public string OnPaymentDutyInvNo
        {
            get
            {
                return mOnPaymentDutyInvNo;
            }
            set
            {
                mOnPaymentDutyInvNo = value;
            }
        }

        public string OnPaymentDutyInvDate
        {
            get
            {
                return mOnPaymentDutyInvDate;
            }
            set
            {
                mOnPaymentDutyInvDate = value;
            }
        }

        public decimal OnPaymentDutyQty
        {
            get
            {
                return mOnPaymentDutyQty;
            }
            set
            {
                mOnPaymentDutyQty = value;
            }
        }

        public string OtherWiseInvNo
        {
            get
            {
                return mOtherWiseInvNo;
            }
            set
            {
                mOtherWiseInvNo = value;
            }
        }

        public string OtherWiseInvDate
        {
            get
            {
                return mOtherWiseInvDate;
            }
            set
            {
                mOtherWiseInvDate = value;
            }
        }

        public decimal OtherWiseQty
        {
            get
            {
                return mOtherWiseQty;
            }
            set
            {
                mOtherWiseQty = value;
            }
        }

        /// <summary>
        /// Not derived from the other quantities; for example, QtyReceived 10 with OnPaymentDutyQty
        /// 3 still leaves this at 0 unless the caller sets 7.
        /// </summary>
        public decimal BalQtyInStock
        {
            get
            {
                return mBalQtyInStock;
            }
            set
            {
                mBalQtyInStock = value;
            }
        }

        public string OfficerInitial
        {
            get
            {
                return mOfficerInitial;
            }
            set
            {
                mOfficerInitial = value;
            }
        }

        /// <summary>
        /// Free text; the folio and entry date share one string rather than two fields.
        /// </summary>
        public string FolioAndEntryDateInPartII
        {
            get
            {
                return mFolioAndEntryDateInPartII;
            }
            set
            {
                mFolioAndEntryDateInPartII = value;
            }
        }

        public string Remarks
        {
            get
            {
                return mRemarks;
            }
            set
            {
                mRemarks = value;
            }
        }
		
		#endregion
		
		#endregion
		
		#region Private Members

        /// <summary>
        /// The backing fields are grouped by type, not in property order; the order affects
        /// nothing.
        /// </summary>
        private string mDateReceipt;
		private string mBillofEntryInvoiceDate;
		private string mOnPaymentDutyInvDate;
		private string mOtherWiseInvDate;
		private string mManufacturerChitInvDate;
		private string mDescOfCapitalGoods;
		private string mMarksAndNoBrandName;
		private string mBillofEntryInvoiceNo;
		private string mManufacturerName;
		private string mManufacturerAddress;
		private string mManufacturerRange;
		private string mManufacturerDivision;
		private string mManufacturerCommissionerate;
		private string mManufacturerChitInvNo;
		private string mOtherWiseInvNo;
		private string mOfficerInitial;
		private string mRemarks;
		private string mOnPaymentDutyInvNo;
		private string mInstallPlace;
		private string mFolioAndEntryDateInPartII;
		private string mDateOfVerification;
		private string mInstallDate;
		private string mDateOfStartUse;
		private decimal mQtyReceived;
		private decimal mManufacturerFinalProductQty;
		private decimal mOnPaymentDutyQty;
		private decimal mOtherWiseQty;
		private decimal mBalQtyInStock;
		private int mSrNo;
		#endregion
	}
}
