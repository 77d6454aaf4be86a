using System;

namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
    /// <summary>
    /// One stock item (or bill) within an ageing period: its amount and the side ("Dr"/"Cr") it
    /// is shown on.
    /// </summary>
    [Serializable]
    public class Item
    {
        public string Name { get; set; }
        public decimal PeriodAmount { get; set; }
        public string ConraFor { get; set; }
    }
}
