/*
 * Describes one row: two integer IDs, two text fields, and decimal amounts that mirror most of the
 * totals in IVoucherData. AddlEducationCess is declared after ToString, but member order in an
 * interface has no effect.
 */
namespace BELMEVEL.Reports.Collection.FBT
{
	#region Interface
    public interface IVoucherRow
    {
        int LedgerID { get; set; }
        int CategoryID { get; set; }
        string Particulars { get; set; }
        string SectionCode { get; set; }
        decimal ExpenditureAmount { get; set; }
        decimal AmountRecovered { get; set; }
        decimal NettExpenditure { get; set; }
        decimal Percentage { get; set; }
        decimal ValueOfFringe { get; set; }
        decimal FBT { get; set; }
        decimal Surcharge { get; set; }
        decimal EducationCess { get; set; }
        decimal TotalTax { get; set; }
        string ToString();
        decimal AddlEducationCess { get; set; }

    }
	#endregion
}
