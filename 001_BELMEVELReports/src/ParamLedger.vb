''' <summary>
''' The options of the ledger report another report drills down to: the ledger and the period.
''' </summary>
<Serializable()> _
Public Class ParamLedger
    Inherits ReportOptionsBase

    Public Property LedgerID As Integer
    Public Property DateRange As SLDateRange
End Class
