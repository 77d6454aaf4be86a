/*
 * Holds the service-tax payable report: its voucher rows, a ReportName and WindowID, and
 * report-wide totals of assessable bill and revised values, service tax, cess, their payables and
 * the total payable.
 */
namespace BELMEVEL.Reports.Collection.ServiceTaxPayables {
    public interface IVoucherData {
        string ReportName { get; set; }
        string ToString();
        decimal TotalAssessableBillvalue { get; set; }
        decimal TotalAssessableRevisedvalue { get; set; }
        decimal TotalCess { get; set; }
        decimal TotalCessPayable { get; set; }
        decimal TotalOfTotalpayable { get; set; }
        decimal TotalServiceTax { get; set; }
        decimal TotalServiceTaxPayable { get; set; }
        IVoucherRowCollection VoucherRows { get; set; }
        string WindowID { get; set; }
    }
}
