''' <summary>
''' Report windows the bills, interest and cash-flow dialogs share: one list per kind of report,
''' released (Erase) when such a dialog is disposed.
''' </summary>
Public NotInheritable Class ShareReports
    Public Shared arrBillReports() As String
    Public Shared arrBRuleReports() As String
    Public Shared arrInterestReports() As String
    Public Shared arrOverDueReports() As String
    Public Shared arrReceivableReports() As String
    Public Shared arrReceivableAgeReports() As String
    Public Shared arrReceivableDueReports() As String
    Public Shared arrReceivableOverDueReports() As String
    Public Shared arrExchangeVarianceReports() As String
End Class
