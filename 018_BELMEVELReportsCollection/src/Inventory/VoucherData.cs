using System;

namespace BELMEVEL.Reports.Inventory
{
    /// <summary>
    /// The voucher posting a stock voucher row stands for (its PostingRef): the posting's id.
    /// </summary>
    [Serializable]
    public class VoucherData
    {
        public int PostingID { get; set; }
    }
}
