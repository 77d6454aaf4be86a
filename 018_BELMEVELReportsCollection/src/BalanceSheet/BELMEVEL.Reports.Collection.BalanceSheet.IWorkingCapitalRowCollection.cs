/*
 * Declares the list of working capital rows and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    public interface IWorkingCapitalRowCollection : IMyCollection<IWorkingCapitalRow>
	{
        new string ToString(); 
	}
}
