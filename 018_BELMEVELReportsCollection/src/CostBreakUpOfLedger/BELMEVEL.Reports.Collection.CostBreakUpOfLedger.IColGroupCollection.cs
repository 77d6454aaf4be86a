/*
 * Declares the list of cost break-up column groups and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
    public interface IColGroupCollection : IMyCollection<IColGroup>
	{
        new string ToString();
	}
}
