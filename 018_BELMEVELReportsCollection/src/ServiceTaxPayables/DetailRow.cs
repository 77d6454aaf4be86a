/*
 * Holds one voucher line of the service-tax payables detail, with abbreviation, voucher and order
 * numbers, date, amount and voucher id, and renders itself as a single XML document in ToString.
 */
using System;
using System.Data;
using System.Text;
using System.Xml.Serialization;

namespace BELMEVEL.Reports.Collection.ServiceTaxPayables
{
    [Serializable]
    public class DetailRow : IDetailRow
    {
        /// <summary>
        /// The text fields have no initializer and start as null; the XML serializer leaves a null
        /// string out, so an unset voucher or order number produces no element.
        /// </summary>
        private string mAbbr;
        private string mVoucherNo;
        private string mOrderNo;
        private DateTime mVoucherDate;
        /// <summary>
        /// Amount is held as a double, unlike the decimal figures in the other report rows, so it
        /// carries binary floating-point rounding.
        /// </summary>
        private double mAmount;
        private int mVouchersId;

        #region IDetailRow Members

        public string OrderNo
        {
            get { return mOrderNo; }
            set { mOrderNo = value; }
        }

        public string VoucherNo
        {
            get { return mVoucherNo; }
            set { mVoucherNo = value; }
        }

        public string Abbr
        {
            get { return mAbbr; }
            set { mAbbr = value; }
        }

        public DateTime VoucherDate
        {
            get { return mVoucherDate; }
            set { mVoucherDate = value; }
        }

        public double Amount
        {
            get { return mAmount; }
            set { mAmount = value; }
        }

        public int VouchersId
        {
            get { return mVouchersId; }
            set { mVouchersId = value; }
        }

        #endregion

        public override string ToString()
        {
            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            XmlSerializer serializer = new XmlSerializer(this.GetType());

            serializer.Serialize(stream, this);

            byte[] arr = stream.ToArray();

            return Utility.Data.Text(arr);
        }
    }
}
