/*
 * Declares the list of balance sheet rows and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    public interface IRowCollection : IMyCollection<IRow>
	{
        new string ToString();
	}
}
