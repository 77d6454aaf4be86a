using System;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// A ledger line of the bill-wise interest report, with its order-type lines.
    /// </summary>
    [Serializable]
    public class LedgerRow
    {
        public string strDescription { get; set; }

        private OrderTypeRowCollection mRows;
        /// <summary>The rows one level down, made on first use.</summary>
        public OrderTypeRowCollection Rows
        {
            get { return mRows ?? (mRows = new OrderTypeRowCollection()); }
            set { mRows = value; }
        }
    }
}
