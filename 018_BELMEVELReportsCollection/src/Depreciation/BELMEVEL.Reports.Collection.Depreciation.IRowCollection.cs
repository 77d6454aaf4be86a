/*
 * Declares the list of depreciation rows and redeclares ToString as an interface member.
 */
namespace BELMEVEL.Reports.Collection.Depreciation
{
    public interface IRowCollection : IMyCollection<IRow>
    {
        new string ToString();
    }
}
