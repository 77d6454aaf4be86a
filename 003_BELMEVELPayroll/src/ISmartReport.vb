Imports DevExpress.XtraReports.UI

''' <summary>
''' XtraReport-based report. Options is typed to the concrete ParamPaymentAdvice class, not
''' IReportOptions.
''' </summary>
Public Interface ISmartReport
    Inherits ISmartList

    Function GetReport() As XtraReport

    Property Options() As ParamPaymentAdvice
    Sub FinalizeData()

End Interface
