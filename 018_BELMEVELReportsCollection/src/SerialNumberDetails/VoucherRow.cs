/*
 * Carries one voucher line of the serial-number details report: dates, voucher identity, party,
 * item location, serial number and bar code, price figures and warranty data, each a plain
 * read-write property. A row can be rendered alone as an XML document through ToString.
 */
using System;
using System.Data;
using System.Xml.Serialization;
using System.Text;


namespace BELMEVEL.Reports.Collection.SerialNumberDetails
{
    [Serializable]
    public class VoucherRow : IComparable, IVoucherRow
    {
        #region " Members "

        /// <summary>
        /// An unset date stays DateTime.MinValue and is written to the XML as that value, not left
        /// out.
        /// </summary>
        private DateTime mVoucherDate = DateTime.MinValue;
        /// <summary>
        /// Text fields start empty, so each appears in the XML as an empty element even if never
        /// assigned.
        /// </summary>
        private string mSerialNumber = string.Empty;
        private string mBarCode = string.Empty;
        private string mNarration = string.Empty;
        private string mVoucherType=string.Empty;
        private string mVoucherNo = string.Empty;
        private string mPartyName=string.Empty;
        private string mAddress = string.Empty;
        private string mBatchName = string.Empty;
        private string mGodownName=string.Empty;
        private string mSymbol = string.Empty;
        private string mItemName = string.Empty;
        /// <summary>
        /// Rate, discount and amount are stored independently; Amount is not worked out from Rate
        /// and Discount here, so a caller must keep them consistent.
        /// </summary>
        private decimal mRate = decimal.Zero;
        private decimal mDiscount = decimal.Zero;
        private decimal mAmount = decimal.Zero;
        /// <summary>
        /// VoucherID has no initializer and so starts at 0.
        /// </summary>
        private int mVoucherID;

        /// <summary>
        /// Warranty status and period are free text; nothing ties WarrantyExpirationDate to
        /// VoucherDate plus WarrantyPeriod, so the expiration must be set directly.
        /// </summary>
        private string mWarrantyStatus = string.Empty;
        private string mWarrantyPeriod = string.Empty;
        private DateTime mWarrantyExpirationDate = DateTime.MinValue;
        #endregion

        #region " Property Statements"

        /// <summary>
        /// XmlSerializer requires a public parameterless constructor to accept the type; dropping
        /// this one while adding another constructor would make serialization throw.
        /// </summary>
        public VoucherRow() { }

        public string BarCode
        {
            get { return mBarCode; }
            set { mBarCode = value; }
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

        public string Symbol
        {
            get { return mSymbol; }
            set { mSymbol = value; }
        }

        public string SerialNumber
        {
            get { return mSerialNumber; }
            set { mSerialNumber = value; }
        }

        public string Narration
        {
            get { return mNarration; }
            set { mNarration = value; }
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

        public string ItemName
        {
            get { return mItemName; }
            set { mItemName = value; }
        }

        public string GodownName
        {
            get { return mGodownName; }
            set { mGodownName = value; }
        }
        
        public string BatchName
        {
            get { return mBatchName; }
            set { mBatchName = value; }
        }

        public string PartyName
        {
            get { return mPartyName; }
            set { mPartyName = value; }
        }

        public string Address
        {
            get { return mAddress; }
            set { mAddress = value; }
        }

        public decimal Amount
        {
            get { return mAmount; }
            set { mAmount = value; }
        }

        public decimal Discount
        {
            get { return mDiscount; }
            set { mDiscount = value; }
        }

        public decimal Rate
        {
            get { return mRate; }
            set { mRate = value; }
        }

        public string WarrantyStatus
        {
            get { return mWarrantyStatus; }
            set { mWarrantyStatus = value; }
        }

        public string WarrantyPeriod
        {
            get { return mWarrantyPeriod; }
            set { mWarrantyPeriod = value; }
        }

        public DateTime WarrantyExpirationDate
        {
            get { return mWarrantyExpirationDate; }
            set { mWarrantyExpirationDate = value; }
        }

        #endregion
  

        /// <summary>
        /// Renders this row as XML text.
        /// </summary>
        public override string ToString()
        {
            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            // Built from the runtime type so a derived row is written with its own members; the
            // result is one complete XML document with its own declaration.
            XmlSerializer serializer = new XmlSerializer(this.GetType());

            serializer.Serialize(stream, this);

            // ToArray copies out only the written bytes, which Utility.Data.Text then turns into
            // the returned string.
            byte[] arr = stream.ToArray();

            return Utility.Data.Text(arr);
        }
        

        #region IComparable Members

        public int CompareTo(object obj)
        {
            return 0;
        }

        #endregion
    }
}
