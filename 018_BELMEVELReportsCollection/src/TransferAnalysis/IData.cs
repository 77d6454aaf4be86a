/*
 * Holds a transfer analysis for one voucher type: production and consumption quantity and value
 * totals, each side with its own symbol and decimal places, and the item rows.
 */
namespace BELMEVEL.Reports.Collection.TransferAnalysis {
    public interface IData {
        /// <summary>
        /// ConsDecimalPlaces and ProddeimalPlaces are typed decimal here, while DecimalPlaces in
        /// IRow is an int.
        /// </summary>
        decimal ConsDecimalPlaces { get; set; }
        string ConsSymbol { get; set; }
        decimal ConsumptionValueQuantity { get; set; }
        decimal ConsumptionValueTotal { get; set; }
        decimal ProddeimalPlaces { get; set; }
        string ProdSymbol { get; set; }
        decimal ProductionValueQuantity { get; set; }
        decimal ProductionValueTotal { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
        string VoucherTypeName { get; set; }
    }
}
