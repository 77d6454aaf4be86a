/*
 * Holds one row's flows, its closing cash and bank figures, a date range and a ColumnID.
 * GrandTotal has only a getter, so callers read a DebitCreditRow supplied by the implementation
 * and cannot replace it through this interface.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{
	#region Interface
    public interface IMonthlyCashFlowRow
    {
        decimal Inflow { get; set; }
        decimal NettFlow { get; set; }
        decimal OutFlow { get; set; }
        string Particulars { get; set; }
        DateTime RangeMax { get; set; }
        DateTime RangeMin { get; set; }
        string ColumnID { get; set; }
        DateTime StartDate { get; set; }
        decimal CLCash { get; set; }
        decimal CLBank { get; set; }
        DebitCreditRow GrandTotal { get; }
        string ToString();
    }
	#endregion
}
