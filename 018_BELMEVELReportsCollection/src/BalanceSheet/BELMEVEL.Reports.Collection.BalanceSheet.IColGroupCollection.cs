/*
 * Declares the list of balance sheet column groups and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    public interface IColGroupCollection : IMyCollection<IColGroup>
	{	
        new string ToString();
	}
}
