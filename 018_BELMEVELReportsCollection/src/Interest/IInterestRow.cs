/*
 * Each row carries its amounts and dates plus VDetailed, which is typed as the concrete
 * DetailedRowCollection class and holds a child collection under the row.
 */
using System;

namespace BELMEVEL.Reports.Collection.Interest
{
	#region Interface
    public interface IInterestRow
    {
        decimal Amount { get; set; }
        decimal cTempInterest { get; set; }
        int dParentRow { get; set; }
        DateTime EffectiveDate { get; set; }
        string Name { get; set; }
        decimal PendingAmount { get; set; }
        DetailedRowCollection VDetailed { get; set; }

    }
	#endregion
}
