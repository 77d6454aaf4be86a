/*
 * Declares a collection of VAT computation rows that also carries an assessable value and a VAT
 * amount.
 */
using System;

namespace BELMEVEL.Reports.Collection.VATComputation
{
    public interface IRowCollection: IMyCollection<IRow>
    {
        Decimal AssessableValue { get; set;}
        Decimal VatAmount { get; set;}
        String ToString();
    }
}
