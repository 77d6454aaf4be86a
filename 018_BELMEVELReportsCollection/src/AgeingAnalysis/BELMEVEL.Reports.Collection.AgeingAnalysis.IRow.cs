/*
 * Declares one ageing row: ID, Identifier and Name, its Columns, quantity totals, ExpiryDate,
 * Symbol and DecimalPlaces, and child Rows, so rows can nest into a tree.
 */
using System;

namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
	public interface IRow
	{
		IColumnCollection Columns { get; set; }
		int DecimalPlaces { get; set; }
		DateTime ExpiryDate { get; set; }
		int ID { get; set; }
        string Identifier { get; set; }
        string Name { get; set; }
		decimal NegativeQuantity { get; set; }
		IRowCollection Rows { get; set; }
		string Symbol { get; set; }
		decimal TotalQuantity { get; set; }
		new string ToString();
	}
}
