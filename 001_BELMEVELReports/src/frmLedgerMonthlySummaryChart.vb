''' <summary>
''' Chart form. Its base class, frmChartBase, and its layout come from the designer partial.
''' The chart of the ledger monthly summary: the debits and credits of the ledger (or group)
''' its options name, month by month over the period, as bars (frmLedgerMonthlySummary's figures).
''' </summary>
Friend Class frmLedgerMonthlySummaryChart

    Public DisplayOptions As ParamLedgerMonthlySummary

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamLedgerMonthlySummary With {.LedgerName = SQL.Group.CASH, .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamLedgerMonthlySummary)
    End Sub

    ''' <summary>A bar for each month's debits and one for its credits, from the monthly summary of the same options.</summary>
    Public Overrides Sub UpdateReport()
        ChartControl1.Series.Clear()
        Using summary As New frmLedgerMonthlySummary
            summary.SetParam(DisplayOptions)
            summary.UpdateReport()
            For Each c As KeyValuePair(Of Integer, String) In New Dictionary(Of Integer, String) From {{2, "Debit"}, {3, "Credit"}}
                Dim series As New DevExpress.XtraCharts.Series With {.Name = c.Value}
                For r As Integer = 2 To summary.grd.RowCount
                    series.Points.Add(New DevExpress.XtraCharts.SeriesPoint(summary.grd(r, 1).Text, summary.grd.Float(r, c.Key)))
                Next
                ChartControl1.Series.Add(series)
            Next
        End Using
        ChartControl1.Titles.Clear()
        ChartControl1.Titles.Add(New DevExpress.XtraCharts.ChartTitle With {.Text = DisplayOptions.LedgerName})
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Ledger Monthly Summary Chart: " & DisplayOptions.LedgerName
    End Function
End Class
