/*
 * Declares the list of ageing columns and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
    public interface IColumnCollection : IMyCollection<IColumn>
	{
        new string ToString();
	}
}
