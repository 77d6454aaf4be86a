/*
 * Holds a columnName, decimal grand totals and averages for opening, closing and fund flow, a
 * Total, and the top-level IRowCollection, whose rows can nest further rows.
 */
namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
{
	#region Interface
    public interface IColumn
    {
        decimal ClosingAverage { get; set; }
        decimal ClosingGrandTotal { get; set; }
        string columnName { get; set; }
        decimal FundFlowAverage { get; set; }
        decimal FundFlowGrandTotal { get; set; }
        decimal OpeningAverage { get; set; }
        decimal OpeningGrandTotal { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
        decimal Total { get; set; }

    }
	#endregion
}
