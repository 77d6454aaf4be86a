/*
 * Extends IComparable so that rows can be sorted, and nests a ColGroupCollection of column values
 * in Cols.
 */
using System;

namespace BELMEVEL.Reports.Collection.ItemComparison
{
	#region Interface
    public interface IRow : IComparable
    {
        int ID { get; set; }
        string Name { get; set; }
        decimal Quantity { get; set; }
        ColGroupCollection Cols { get; set; }
        string ToString();
    }
	#endregion
}
