/*
 * Declares one stock-summary figure under a heading and sub-heading: quantity, rate and value with
 * a Symbol, an AltUnitQuantity with its own symbol, and consumption.
 */
namespace BELMEVEL.Reports.Collection.StockSummary {
    public interface IColumn {
        decimal AltUnitQuantity { get; set; }
        string AltUnitSymbol { get; set; }
        decimal Consumption { get; set; }
        string Heading { get; set; }
        decimal Quantity { get; set; }
        decimal Rate { get; set; }
        string SubHeading { get; set; }
        string Symbol { get; set; }
        string ToString();
        decimal Value { get; set; }
    }
}
