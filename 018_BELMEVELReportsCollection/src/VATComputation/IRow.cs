/*
 * Declares one VAT computation line per TaxClassificationID with its assessable value and VAT
 * amount, sortable through IComparable.
 */
namespace BELMEVEL.Reports.Collection.VATComputation {
    using System;

    public interface IRow : IComparable {
        decimal AssessableValue { get; set; }
        string Particulars { get; set; }
        int TaxClassificationID { get; set; }
        string ToString();
        decimal VatAmount { get; set; }
    }
}
