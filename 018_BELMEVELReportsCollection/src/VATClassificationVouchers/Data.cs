using System;


namespace BELMEVEL.Reports.Collection.VATClassificationVouchers
{
    /// <summary>
    /// Serializable totals for a single VAT classification. The totals are stored and not summed
    /// from Rows.
    /// </summary>
    [Serializable]
    public class Data : IData
    {
        #region Fields
        #region Other Fields
        string mClassificationName;
        /// <summary>
        /// Stays null until it is set.
        /// </summary>
        IRowCollection mRows;
        decimal mTotalAssessableValue;
        decimal mTotalVatAmount;
        #endregion

        #endregion

        #region Properties

        /// <summary>The VAT classification the totals are for.</summary>
        public int VATClassificationID { get; set; }

        /// <summary>
        /// Name of the VAT Classification
        /// </summary>
        public string ClassificationName
        {
            get { return mClassificationName; }
            set { mClassificationName = value; }
        }
        /// <summary>
        /// Vouchers list (BELMEVEL.Reports.Collection.VoucherListing.Data) in under this Classification
        /// </summary>
        public IRowCollection Rows
        {
            get { return mRows; }
            // Replacing Rows leaves both totals unchanged, so the caller must update them
            // together.
            set { mRows = value; }
        }
        /// <summary>
        /// Total VAT Amount Under this Classification
        /// </summary>
        public decimal TotalVatAmount
        {
            get { return mTotalVatAmount; }
            set { mTotalVatAmount = value; }
        }
        /// <summary>
        /// Total Assessable Value under this Classification
        /// </summary>
        public decimal TotalAssessableValue
        {
            get { return mTotalAssessableValue; }
            set { mTotalAssessableValue = value; }
        }
        #endregion

        #region FatalMethods

        public override string ToString()
        {
            // Only the rows appear in the text form, without the name or the totals. It throws if
            // Rows was never set.
            return Rows.ToString();
        }

        #endregion
    }
}
