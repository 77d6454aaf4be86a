/*
 * Holds decimal totals and averages for inflow, outflow and net flow, together with the
 * IMonthlyCashFlowRowCollection of rows.
 */
namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{
	#region Interface
    public interface IMainRow
    {
        decimal AverageInflow { get; set; }
        decimal AverageOutFlow { get; set; }
        decimal InFlowTotal { get; set; }
        IMonthlyCashFlowRowCollection MonthlyCashFlowRows { get; set; }
        decimal NettFlowTotal { get; set; }
        decimal OutFlowTotal { get; set; }
        string ToString();
    }
	#endregion
}
