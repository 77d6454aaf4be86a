' Holds cost-centre keys under BELMEVEL.WID.Reports, from category and break-up views to job and
' item-level entries, each read through CostCentres without an instance.
Namespace WID.Reports
Public Class CostCentres
    Public Const CategorySummary As String = "{7E6FF36D-FCB3-402B-8967-385962E5366F}"
    Public Const CostCentreBreakUp As String = "{2E2B9D05-B80C-45D8-B9EE-4EC9D0266A74}"
    Public Const LedgerBreakUp As String = "{CEB2EDFB-0129-424F-9434-7E879F868EFB}"
    Public Const GroupBreakUp As String = "{CDB2197E-2530-4B65-9A93-EC7F2AFE6C0A}"
    Public Const MonthlyCostCentre As String = "{EBE2B50D-20EC-4596-AC85-79CDCABB1F7C}"
    'Job work analysis and material consumption summary
    Public Const JobWorkAnalysis As String = "{69dea13e-8834-4d09-9888-8db703924e4b}"
    ''' <summary>
    ''' This value differs from JobWorkAnalysis only in its second character, so an edit to either
    ''' must keep the two apart.
    ''' </summary>
    Public Const MaterialConsumptionSummary As String = "{68dea13e-8834-4d09-9888-8db703924e4b}"
    'Job cost break up at item level
    Public Const StockItemBreakUp As String = "{C81F7C24-8FDD-446b-A260-1C1CCEC560E5}"
End Class
End Namespace
