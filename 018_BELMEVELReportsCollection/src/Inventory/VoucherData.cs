using System;

namespace BELMEVEL.Reports.Inventory
{
    /// <summary>
    /// The voucher posting a stock voucher row stands for (its PostingRef): the posting's id, and the
    /// date, particulars (party), voucher type and number the row shows.
    /// </summary>
    [Serializable]
    public class VoucherData
    {
        public int PostingID { get; set; }
        public DateTime VoucherDate { get; set; }
        public string Particulars { get; set; }
        public string VoucherType { get; set; }
        public string VoucherNo { get; set; }
    }
}
