/*
 * Declares a comparable voucher row with two identifying strings, a name, separate credit and
 * debit amounts, and its own nested rows.
 */
using System;

namespace BELMEVEL.Reports.Collection.VoucherExtact
{
    public interface IRow:IComparable
    {
        String ToString();

        /// <summary>
        /// Nested rows use the concrete RowCollection type, not the IRowCollection interface.
        /// </summary>
        RowCollection Rows { get; set; }
        String ID { get; set; }
        String Identifier { get; set; }
        String Name { get; set; }
        Decimal CrAmount { get; set; }
        Decimal DrAmount { get; set; }
    }
}
