/*
 * Declares the list of ageing rows and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
    public interface IRowCollection : IMyCollection<IRow>
	{
        new string ToString();
	}
}
