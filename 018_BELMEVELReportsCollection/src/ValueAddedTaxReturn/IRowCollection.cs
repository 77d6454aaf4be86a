/*
 * Declares the tax return row collection, an IMyCollection typed to tax return rows.
 */
using System;

namespace BELMEVEL.Reports.Collection.ValueAddedTaxReturn
{
    public interface IRowCollection: IMyCollection<IRow>
    {
        String ToString();
    }
}
