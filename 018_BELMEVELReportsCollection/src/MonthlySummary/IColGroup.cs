/*
 * Holds one ColumnID with decimal debit, credit, closing and net amounts and their matching
 * percentage values.
 */
namespace BELMEVEL.Reports.Collection.MonthlySummary
{
	#region Interface
    public interface IColGroup
    {
        decimal AmountCr { get; set; }
        decimal AmountDr { get; set; }
        decimal Closing { get; set; }
        string ColumnID { get; set; }
        decimal CrPecent { get; set; }
        decimal DrPercent { get; set; }
        decimal NetPecent { get; set; }
        decimal NetTransAmount { get; set; }
        string ToString();
    }
	#endregion
}
