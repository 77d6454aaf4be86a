/*
 * Declares one godown and batch line under a stock item in the stock-analysis report, with inward
 * and outward quantity, rate and value, a Symbol and SumAdditionalDetails.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis {
    using System;

    public interface IGodownRow : IComparable {
        string Batch { get; set; }
        string Godown { get; set; }
        int ID { get; set; }
        decimal InQty { get; set; }
        decimal InRate { get; set; }
        decimal InValue { get; set; }
        decimal OutQty { get; set; }
        decimal OutRate { get; set; }
        decimal OutValue { get; set; }
        decimal SumAdditionalDetails { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
