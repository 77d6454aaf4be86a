/*
 * Holds two columns, Left and Right, both typed as the concrete Column class.
 */
namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
{
	#region Interface
    public interface IData
    {
        Column Left { get; set; }
        Column Right { get; set; }
        string ToString();
    }
	#endregion
}
