/*
 * Exposes only Rows, typed as the concrete RowCollection class, plus ToString.
 */
namespace BELMEVEL.Reports.Collection.ItemComparison
{
	#region Interface
    public interface IData
    {
        RowCollection Rows { get; set; }
        string ToString();
    }
	#endregion
}
