using System;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// A group line of the bill-wise interest report (a region under a country), with its ledgers.
    /// </summary>
    [Serializable]
    public class GroupRow
    {
        public string strDescription { get; set; }

        private LedgerRowCollection mRows;
        /// <summary>The rows one level down, made on first use.</summary>
        public LedgerRowCollection Rows
        {
            get { return mRows ?? (mRows = new LedgerRowCollection()); }
            set { mRows = value; }
        }
    }
}
