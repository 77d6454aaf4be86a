/*
 * Declares one stock-analysis line, with inward and outward quantity, rate, value, symbol and
 * decimal places kept separately for each side.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis {
    using System;

    public interface IStockAnalysisRow : IComparable {
        int ID { get; set; }
        decimal InQty { get; set; }
        decimal InRate { get; set; }
        string InSymbol { get; set; }
        decimal InValue { get; set; }
        decimal OutQty { get; set; }
        decimal OutRate { get; set; }
        string OutSymbol { get; set; }
        decimal OutValue { get; set; }
        string Particulars { get; set; }
        int InDecimalPlaces { get; set; }
        int OutDecimalPlaces { get; set; }
        /// <summary>
        /// StockAnalysisRows and StockItemRows let a line hold nested analysis lines and item
        /// lines, the same pair that IMainRow holds.
        /// </summary>
        StockAnalysisRowArrayList StockAnalysisRows { get; set; }
        StockItemRowArrayList StockItemRows { get; set; }
        decimal SumAdditionalDetails { get; set; }
        string ToString();
    }
}
