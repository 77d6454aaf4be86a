/*
 * Holds the voucher rows of one VAT classification with its total assessable value and total VAT
 * amount.
 */
namespace BELMEVEL.Reports.Collection.VATClassificationVouchers {
    public interface IData {
        string ClassificationName { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
        decimal TotalAssessableValue { get; set; }
        decimal TotalVatAmount { get; set; }
    }
}
