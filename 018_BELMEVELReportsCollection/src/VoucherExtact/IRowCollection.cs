/*
 * Declares the voucher row collection, an IMyCollection typed to voucher rows.
 */
using System;

namespace BELMEVEL.Reports.Collection.VoucherExtact
{
    public interface IRowCollection: IMyCollection<IRow>
    {
        String ToString();
    }
}
