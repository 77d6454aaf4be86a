using System;

namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    /// <summary>
    /// IComparable lets rows be sorted, which PositionIndex can steer.
    /// </summary>
    public interface IRow : IComparable
	{
		decimal Amount { get; set; }
		ColGroup Col { get; set; }
		ColGroupCollection Cols { get; set; }
		string ID { get; set; }
		string Name { get; set; }
		string Nature { get; set; }
		decimal Percentage { get; set; }
		int PositionIndex { get; set; }
		/// <summary>
		/// Child rows, so lines can nest under group lines.
		/// </summary>
		RowCollection Rows { get; set; }
		/// <summary>Whether the line is a group that opens into its child rows.</summary>
		bool Expandable { get; set; }
		new string ToString();
	}
}
