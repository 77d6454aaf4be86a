using System;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// The ledger lines under one group of the bill-wise interest report.
    /// </summary>
    [Serializable]
    public class LedgerRowCollection : MyCollection<LedgerRow>
    {
        /// <summary>Adds a new empty row at the end and returns it.</summary>
        public LedgerRow Add()
        {
            LedgerRow row = new LedgerRow();
            Add(row);
            return row;
        }
    }
}
