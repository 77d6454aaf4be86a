using System;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
    /// <summary>
    /// Top-level groups of the monthly summary. For serialization, every IMainRowColGroup held must
    /// be serializable.
    /// </summary>
    [Serializable]
    public class MainRowColGroupCollection : MyCollection<IMainRowColGroup>, IMainRowColGroupCollection
    {
        public override string ToString()
        {
            return base.ToString();
        }
    
        /// <summary>Adds a column group holding a total (its closing total) and returns it.</summary>
        public MainRowColGroup Add(string columnID, decimal total, bool showPercent)
        {
            MainRowColGroup col = new MainRowColGroup { ColumnID = columnID, ClosingTotal = total, ShowPercent = showPercent };
            Add(col);
            return col;
        }
    }
}
