/*
 * Declares tax return data as a row collection that can be replaced whole.
 */
using System;

namespace BELMEVEL.Reports.Collection.ValueAddedTaxReturn
{
    public interface IData
    {
        IRowCollection Rows { get;set;}
        String ToString();
    }
}
