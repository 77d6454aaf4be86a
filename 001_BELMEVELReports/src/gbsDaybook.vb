''' <summary>
''' Day book helpers the bank reports share: the period text of a report and F9 on its grid.
''' Guess from frmFormReconcilation, the only caller.
''' </summary>
Public NotInheritable Class gbsDaybook
    Private Sub New()
    End Sub

    ''' <summary>The report's period as text: "from to" of the dates (the custom period id is
    ''' only named when no dates are given).</summary>
    Public Shared Function GetDateStr(ByVal customPeriodID As Object, ByVal fromDate As Object, ByVal toDate As Object) As String
        If IsDate(fromDate) AndAlso IsDate(toDate) Then
            Return Format(CDate(fromDate), "d-MMM-yyyy") & " to " & Format(CDate(toDate), "d-MMM-yyyy")
        End If
        Return If(customPeriodID Is Nothing, "", CStr(customPeriodID))
    End Function

    ''' <summary>F9 on a report window: acts as a double click on the current cell of its active
    ''' grid (the window opens what the row shows).</summary>
    Public Shared Sub FormGrid_DoubleClick(ByVal frm As Form, ByVal keyCode As Keys, ByVal formName As String)
        Dim grid As Syncfusion.Windows.Forms.Grid.GridControlBase = TryCast(frm.ActiveControl, Syncfusion.Windows.Forms.Grid.GridControlBase)
        If grid Is Nothing OrElse keyCode <> Keys.F9 Then Return
        grid.RaiseCellDoubleClick(grid.CurrentCell.RowIndex, grid.CurrentCell.ColIndex, Nothing)
    End Sub
End Class
