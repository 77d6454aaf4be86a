using System;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// An order-type line under a ledger of the bill-wise interest report.
    /// </summary>
    [Serializable]
    public class OrderTypeRow
    {
        public string strDescription { get; set; }
    }
}
