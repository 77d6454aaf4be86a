/*
 * Holds one voucher line of an order details report: voucher and order numbers, the date, quantity
 * and rate. It also carries Abbr, Symbol, DecimalPlaces and VouchersId. All properties are plain
 * storage, and no value such as quantity times rate is computed here.
 */
using System;

namespace BELMEVEL.Reports.Collection.OrderDetails
{
    [Serializable]
    public class DetailRow : IDetailRow
    {
        private string mAbbr;
        public string Abbr
        {
            get { return mAbbr; }
            set { mAbbr = value; }
        }

        private string mVoucherNo;
        public string VoucherNo
        {
            get { return mVoucherNo; }
            set { mVoucherNo = value; }
        }

        private string mSymbol;
        public string Symbol
        {
            get { return mSymbol; }
            set { mSymbol = value; }
        }

        private string mOrderNo;
        public string OrderNo
        {
            get { return mOrderNo; }
            set { mOrderNo = value; }
        }

        private decimal mQuantity;
        public decimal Quantity
        {
                get { return mQuantity; }
                set { mQuantity = value; }
        }

        private decimal mRate;
        public decimal Rate
        {
                get { return mRate; }
                set { mRate = value; }
        }

        private DateTime mVoucherDate;
        public DateTime VoucherDate
        {
                get { return mVoucherDate; }
                set { mVoucherDate = value; }
        }

        /// <summary>
        /// Stored without any range check, so a negative or very large count is kept exactly as
        /// given.
        /// </summary>
        private Int32 mDecimalPlaces;
        public Int32 DecimalPlaces
        {
            get { return mDecimalPlaces; }
            set { mDecimalPlaces = value; }
        }
        private Int32 mVouchersId;
        public Int32 VouchersId
        {
            get { return mVouchersId; }
            set { mVouchersId = value; }
        }

        /// <summary>
        /// The label names the date alone, but the value comes from VoucherDate.ToString(), so the
        /// time part is printed too, in the current culture's format.
        /// </summary>
        public override string ToString()
        {

                return String.Format("VoucherNo:{0},OrderNo:{1},VoucherDate.Date.ToString:{2}",
                    VoucherNo, OrderNo, VoucherDate.ToString());
        }
    }
}
