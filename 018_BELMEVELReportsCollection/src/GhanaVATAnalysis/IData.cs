/*
 * Pairs five decimal totals and a Text string with Rows, which is typed as this namespace's
 * IRowCollection, so the totals and the rows travel together.
 */
namespace BELMEVEL.Reports.Collection.GhanaVATAnalysis
{
	#region Interface
    public interface IData
    {
        decimal VATApplicableValue { get; set; }
        decimal VATNotApplicableValue { get; set; }
        decimal VATCharged { get; set; }
        decimal TotalInvoiceValue { get; set; }
        decimal ECVATCalculated { get; set; }
        string Text { get; set; }
        IRowCollection Rows { get; set; }
        string ToString();
    }
	#endregion
}
