/*
 * Holds a set of decimal totals together with VoucherRows. VoucherRows is typed as the concrete
 * VoucherRowCollection class rather than an interface, so anything assigned to it must be that
 * class or a subclass. Every amount is a decimal, which keeps base-10 values exact when they are
 * added up.
 */
namespace BELMEVEL.Reports.Collection.FBT
{
	#region Interface
    public interface IVoucherData
    {
        decimal TotalExpenditureAmount { get; set; }
        decimal TotalAmountRecovered { get; set; }
        decimal TotalNettExpenditure { get; set; }
        decimal TotalValueOfFringe { get; set; }
        decimal FringeBenifitTax { get; set; }
        decimal Surcharge { get; set; }
        decimal EducationCess { get; set; }
        decimal AdvanceTax { get; set; }
        decimal SelfAssessmentTax { get; set; }
        decimal TaxRegularAssessment { get; set; }
        decimal TotalTaxPayable { get; set; }
        decimal AddlEducationCess { get; set; }
        VoucherRowCollection VoucherRows { get; set; }
        string ToString();
    }
	#endregion
}
