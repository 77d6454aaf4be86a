''' <summary>
''' The options of the ledger payment performance report (IParamLedgerPaymentPerformance), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamLedgerPaymentPerformance
    Inherits ReportOptionsBase
    Implements IParamLedgerPaymentPerformance

    Public Property LedgerID As Integer Implements IParamLedgerPaymentPerformance.LedgerID
    Public Property ShowDetailed As Boolean Implements IParamLedgerPaymentPerformance.ShowDetailed
    Public Property Detailed As Boolean
    Public Property LedgerName As String
End Class
