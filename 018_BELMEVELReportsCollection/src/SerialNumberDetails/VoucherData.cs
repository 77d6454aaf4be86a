/*
 * Pairs a stock item name with its voucher rows for serial number details; the empty constructor
 * leaves VoucherRows null until it is assigned.
 */
using System;

namespace BELMEVEL.Reports.Collection.SerialNumberDetails
{
    [Serializable]
    public class VoucherData : IVoucherData
    {
        VoucherRowCollection mVoucherRows;
        string mStockItemName;

        public VoucherData()
        {
        }
        public string StockItemName { get; set; }
        public VoucherRowCollection VoucherRows { get; set; }
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
