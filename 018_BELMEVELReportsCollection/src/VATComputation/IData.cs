/*
 * Holds a VAT computation: four row lists for input and output tax, each with an Others
 * counterpart, plus a Name, overall assessable value and VAT amount.
 */
namespace BELMEVEL.Reports.Collection.VATComputation {
    public interface IData {
        decimal AssessableValue { get; set; }
        IRowCollection InputTax { get; set; }
        IRowCollection InputTaxOthers { get; set; }
        string Name { get; set; }
        IRowCollection OutputTax { get; set; }
        IRowCollection OutputTaxOthers { get; set; }
        string ToString();
        decimal VATAmount { get; set; }
    }
}
