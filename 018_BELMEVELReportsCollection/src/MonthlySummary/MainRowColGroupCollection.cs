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
    }
}
