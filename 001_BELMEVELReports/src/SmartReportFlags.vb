''' <summary>
''' Options of the smart (query) reports' customize dialog (frmCustomizeSmartReports.SetFlags).
''' </summary>
Public Module SmartReportFlags
    ''' <summary>Balances run on down the rows.</summary>
    Public Const smaccumulateBalanceRows As Integer = 1
    ''' <summary>Balances run on across the columns.</summary>
    Public Const smaccumulateBalanceCols As Integer = 2
End Module
