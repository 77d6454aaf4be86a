/*
 * Holds a string ColumnID, three quantity-and-amount pairs of decimals for closing, inward and
 * outward, and one decimal Consumption value.
 */
namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
	#region Interface
    public interface IColGroup
    {
        decimal ClosingAmount { get; set; }
        decimal ClosingQty { get; set; }
        string ColumnID { get; set; }
        decimal Consumption { get; set; }
        decimal InwardAmount { get; set; }
        decimal InwardQty { get; set; }
        decimal OutwardAmount { get; set; }
        decimal OutwardQty { get; set; }
        string ToString();
    }
	#endregion
}
