/*
 * Declares one ageing column, which holds a Name with its Quantity and its Value.
 */
namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
	public interface IColumn
	{
		string Name { get; set; }
		decimal Quantity { get; set; }
		decimal Value { get; set; }
		new string ToString();
	}
}
