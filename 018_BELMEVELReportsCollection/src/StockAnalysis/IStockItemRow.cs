/*
 * Declares one stock item within the stock analysis: inward and outward quantity, rate and value,
 * the item's Symbol and DecimalPlaces, a MaintainBatches flag, and its godown and batch lines in
 * GodownRows.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis {
    using System;

    public interface IStockItemRow : IComparable {
        int DecimalPlaces { get; set; }
        GodownRowArrayList GodownRows { get; set; }
        int ID { get; set; }
        decimal InQty { get; set; }
        decimal InRate { get; set; }
        decimal InValue { get; set; }
        bool MaintainBatches { get; set; }
        decimal OutQty { get; set; }
        decimal OutRate { get; set; }
        decimal OutValue { get; set; }
        string Particulars { get; set; }
        decimal SumAdditionalDetails { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
