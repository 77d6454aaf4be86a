/*
 * Declares the list of ageing date ranges and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
    public interface IDateRangeCollection : IMyCollection<IDateRange>
	{
        new string ToString();
	}
}
