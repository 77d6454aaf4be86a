namespace BELMEVEL.Reports.Collection.StockSummary
{
    using System;

    /// <summary>
    /// Typed collection of stock summary column groups, marked serializable so the whole collection
    /// can be serialized.
    /// </summary>
    [Serializable()]
    public class ColGroupCollection : MyCollection<IColGroup>, IColGroupCollection
    {
    }
}
