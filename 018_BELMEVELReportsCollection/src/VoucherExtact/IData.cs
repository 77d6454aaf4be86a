/*
 * Declares voucher data as a collection of rows plus separate credit and debit totals.
 */
using System;

namespace BELMEVEL.Reports.Collection.VoucherExtact
{
    public interface IData
    {
        String ToString();

        IRowCollection Rows { get; set; }
        Decimal CrTotal { get; set; }
        Decimal DrTotal { get; set; }
    }
}
