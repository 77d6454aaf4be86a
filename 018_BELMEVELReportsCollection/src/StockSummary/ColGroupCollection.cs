namespace BELMEVEL.Reports.Collection.StockSummary
{
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// Typed collection of stock summary column groups, marked serializable so the whole collection
    /// can be serialized.
    /// </summary>
    [Serializable()]
    public class ColGroupCollection : MyCollection<IColGroup>, IColGroupCollection
    {
        /// <summary>
        /// The row's own named columns (Inward, Outward, ...), kept apart from the column groups.
        /// </summary>
        private Dictionary<string, Column> mColumns = new Dictionary<string, Column>();

        /// <summary>
        /// The column stored under key, or null when none is.
        /// </summary>
        public Column GetItem(string key)
        {
            Column column;
            mColumns.TryGetValue(key, out column);
            return column;
        }

        /// <summary>
        /// Stores value under key, replacing a column stored earlier under the same key.
        /// </summary>
        public void Add(string key, Column value)
        {
            mColumns[key] = value;
        }
    }
}
