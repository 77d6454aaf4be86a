/*
 * Holds one line of the stock ledger for captive use: a voucher date, an integer serial number, a
 * factory name, opening, closing and total quantities, and two numbered sets of document date,
 * invoice number and quantity. Each value is a private field behind a plain get/set property.
 * Nothing here ties Opening, Quantity1, Quantity2, Total and Closing together; the caller sets
 * each one. The class does not override ToString, so any text taken from a row is the default full
 * type name.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.StockLedgerForCaptiveUse
{
    [Serializable]
    public class Row
    {
        #region Private Data Members
        private DateTime mVoucherDate;
        /// <summary>
        /// DateTime cannot be null, so a row that fills only one document set leaves the other date
        /// at DateTime.MinValue.
        /// </summary>
        private DateTime mDateOfDocuments1;
        private DateTime mDateOfDocuments2;
        private string mFactoryName;
        private string mInvoiceNo1;
        private string mInvoiceNo2;
        private int mSrNo;
        private decimal mOpening;
        private decimal mClosing;
        private decimal mQuantity1;
        private decimal mQuantity2;
        private decimal mTotal;
        #endregion
        #region Public Properties
        public DateTime VoucherDate
        {
            set { mVoucherDate = value; }
            get { return mVoucherDate; }
        }

        public DateTime DateOfDocuments1
        {
            set { mDateOfDocuments1 = value; }
            get { return mDateOfDocuments1; }
        }

        public DateTime DateOfDocuments2
        {
            set { mDateOfDocuments2 = value; }
            get { return mDateOfDocuments2; }
        }


        public int SrNo
        {
            set { mSrNo = value; }
            get { return mSrNo; }
        }

        public string FactoryName
        {
            set { mFactoryName = value; }
            get { return mFactoryName; }
        }
        public string InvoiceNo1
        {
            set { mInvoiceNo1 = value; }
            get { return mInvoiceNo1; }
        }

        public string InvoiceNo2
        {
            set { mInvoiceNo2 = value; }
            get { return mInvoiceNo2; }
        }

        public decimal Opening
        {
            set { mOpening = value; }
            get { return mOpening; }
        }

        public decimal Closing
        {
            set { mClosing = value; }
            get { return mClosing; }
        }
        public decimal Total
        {
            set { mTotal = value; }
            get { return mTotal; }
        }
        public decimal Quantity1
        {
            set { mQuantity1 = value; }
            get { return mQuantity1; }
        }
        public decimal Quantity2
        {
            set { mQuantity2 = value; }
            get { return mQuantity2; }
        }


        #endregion
    }
}
