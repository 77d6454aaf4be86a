using System;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// The order-type lines under one ledger of the bill-wise interest report.
    /// </summary>
    [Serializable]
    public class OrderTypeRowCollection : MyCollection<OrderTypeRow>
    {
        /// <summary>Adds a new empty row at the end and returns it.</summary>
        public OrderTypeRow Add()
        {
            OrderTypeRow row = new OrderTypeRow();
            Add(row);
            return row;
        }
    }
}
