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
        /// <summary>The currency symbol shown before (CurrencyPrefix) or after (CurrencySuffix) the
        /// amount when the company keeps several currencies.</summary>
        public string CurrencyPrefix { get; set; }
        public string CurrencySuffix { get; set; }
        /// <summary>The amount as a number, kept beside PeriodAmount when several currencies are kept.</summary>
        public decimal ActualAmount { get; set; }
        /// <summary>The company's ISRUPEE setting: whether amounts are shown in rupees and paise.</summary>
        public string IsRupees { get; set; }
    }
}
