/*
 * A serializable collection of IColGroup items for the cost break-up of a ledger, with no members
 * of its own beyond a ToString that defers to MyCollection.
 */
using System;

namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
    [Serializable]
    public class ColGroupCollection : MyCollection<IColGroup>, IColGroupCollection
    {
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
