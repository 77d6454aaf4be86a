/*
 * Declares a comparable tax return row with a serial number, particulars text and amount.
 */
using System;

namespace BELMEVEL.Reports.Collection.ValueAddedTaxReturn
{
    public interface IRow:IComparable
    {
        String Particulars { get; set; }
        Int32 SrNo { get; set; }
        Decimal Amount { get; set; }
        String ToString();
    }
}
