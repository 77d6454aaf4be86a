''' <summary>
''' The options of the ledger analysis report (IParamLedgerAnalysis), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamLedgerAnalysis
    Inherits ReportOptionsBase
    Implements IParamLedgerAnalysis

    Public Property LedgerID As Integer Implements IParamLedgerAnalysis.LedgerID
    Public Property ShowPurchases As Boolean Implements IParamLedgerAnalysis.ShowPurchases
    Public Property ShowSales As Boolean Implements IParamLedgerAnalysis.ShowSales
    Public Property ShowQty As Boolean Implements IParamLedgerAnalysis.ShowQty
    Public Property ShowRate As Boolean Implements IParamLedgerAnalysis.ShowRate
    Public Property ShowValue As Boolean Implements IParamLedgerAnalysis.ShowValue
    Public Property WindowID As String Implements IParamLedgerAnalysis.WindowID
End Class
