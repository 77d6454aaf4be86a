''' <summary>
''' What the customizer needs to open a report's options: who asks, which report, and its current
''' options. Guess from frmFormReconcilation, the only caller.
''' </summary>
Public Class AccountingStandardInput
    Public Property UserName() As String
    Public Property ReportName() As String
    Public Property ReportOptions() As Object
End Class
