''' <summary>
''' Grid helpers of the report dialogs whose grids hold ageing periods (a name in column 1,
''' From and To days in columns 2 and 3, one period a row below the heading row).
''' </summary>
<Serializable()> Public Class ControlFunctions

    ''' <summary>
    ''' The periods in the grid, top to bottom; rows whose From or To is not a number are left
    ''' out unless includeBlank.
    ''' </summary>
    Public Function ConvertGridToAgeingArray(ByVal grid As GridExtensions.DataEntryGrid, ByVal includeBlank As Boolean) As ArrayList
        Dim periods As New ArrayList
        For r As Integer = 1 To grid.RowCount
            Dim fromText As String = grid.TextMatrix(r, 2)
            Dim toText As String = grid.TextMatrix(r, 3)
            If IsNumeric(fromText) AndAlso IsNumeric(toText) Then
                periods.Add(New DurationPeriod With {.From = CInt(fromText), .To = CInt(toText)})
            ElseIf includeBlank Then
                periods.Add(New DurationPeriod)
            End If
        Next
        Return periods
    End Function

    ''' <summary>Removes the grid's rows after the first rowCount (the heading row stays).</summary>
    Public Sub ClearGrid(ByVal grid As GridExtensions.DataEntryGrid, ByVal rowCount As Integer)
        grid.RowCount = rowCount
    End Sub
End Class
