/*
 * Holds opening, closing and fund-flow decimal totals with two averages, plus this namespace's
 * IMonthlyFundFlowRowCollection of rows.
 */
namespace BELMEVEL.Reports.Collection.MonthlyFundFlow
{
	#region Interface
    public interface IMainRow
    {
        decimal AverageClosing { get; set; }
        decimal AverageOpening { get; set; }
        decimal ClosingTotal { get; set; }
        decimal FundFlowTotal { get; set; }
        IMonthlyFundFlowRowCollection MonthlyFundFlowRows { get; set; }
        decimal OpeningTotal { get; set; }
        string ToString();
    }
	#endregion
}
