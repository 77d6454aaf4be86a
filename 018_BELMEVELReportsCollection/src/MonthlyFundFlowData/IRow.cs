/*
 * Each row carries its own Rows collection of the same type, so rows form a tree; PositionIndex is
 * an integer position.
 */
namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
{
	#region Interface
    public interface IRow
    {
        decimal Closing { get; set; }
        decimal FundFlow { get; set; }
        string ID { get; set; }
        string Name { get; set; }
        decimal Opening { get; set; }
        int PositionIndex { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
    }
	#endregion
}
