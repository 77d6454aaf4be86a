/*
 * Holds two string keys, ColumnID and ID, and three decimal values; this ID is a string, unlike
 * the integer ID on IRow.
 */
namespace BELMEVEL.Reports.Collection.ItemComparison
{
	#region Interface
    public interface IColGroup
    {
        decimal Quantity { get; set; }
        decimal Variance { get; set; }
        string ColumnID { get; set; }
        string ID { get; set; }
        decimal Percentage { get; set; }
        string ToString();
    }
	#endregion
}
