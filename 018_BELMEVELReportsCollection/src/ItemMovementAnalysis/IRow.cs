/*
 * One sortable row, through IComparable, carrying a LedgerID, a Name, and decimal Quantity, Value,
 * BasicRate and EffectiveRate.
 */
using System;

namespace BELMEVEL.Reports.Collection.ItemMovementAnalysis
{
	#region Interface
    public interface IRow : IComparable
    {
        decimal BasicRate { get; set; }
        decimal EffectiveRate { get; set; }
        int LedgerID { get; set; }
        string Name { get; set; }
        decimal Quantity { get; set; }
        string ToString();
        decimal Value { get; set; }

    }
	#endregion
}
