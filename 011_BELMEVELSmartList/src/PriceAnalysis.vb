' Registers a pivot report whose members do no work: GetViewsList and GetData return Nothing, and
' LayoutData leaves the grid as it is.
Imports BELMEVEL.Reports

<ReportAddIn("Price Analysis", "", "SmartList", "Pivot", "ae1203z7-e23a-4dd2-b26a-a1a74c81b697", "1", "Valnerex")> _
Public Class PriceAnalysis
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Return Nothing
    End Function

    ''' <summary>
    ''' Callers receive Nothing here rather than an empty table.
    ''' </summary>
    Public Function GetData(ByVal view As String) As System.Data.DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Return Nothing
    End Function

    Public Sub LayoutData(ByVal PivotGridControl As Object, ByVal view As String) Implements BELMEVEL.Reports.IPivotReport.LayoutData

    End Sub

End Class
