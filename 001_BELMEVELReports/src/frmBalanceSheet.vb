Imports BELMEVEL.Reports.Collection.BalanceSheet

''' <summary>
''' The balance sheet window (window WID.Reports.FinalAccounts.BalanceSheet, options dialog
''' DlgCRBalanceSheet): the liabilities and the assets as at the options' end date, group by group
''' (with their ledgers when Detailed), side by side (liabilities on the left unless the alignment is
''' LeftAlign) or one under the other (ShowVertical, with each row's share of its side when ShowPercent),
''' and the totals of both sides below (BalanceSheetMergeData).
''' </summary>
Public Class frmBalanceSheet
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamBalanceSheet
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Balance Sheet"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.FinalAccounts.BalanceSheet
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamBalanceSheet With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .Alignment = ParamBase.eAlignment.RightAlign})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamBalanceSheet)
    End Sub

    Public Overrides Sub UpdateReport()
        Dim data As Data = New BalanceSheetMergeData With {.DisplayOptions = DisplayOptions}.DoWork()
        Dim liabilitiesFirst As Boolean = Not Equals(DisplayOptions.Alignment, ParamBase.eAlignment.LeftAlign)
        ShowSides(grd, grdGT, If(liabilitiesFirst, data.Left, data.Right), If(liabilitiesFirst, data.Right, data.Left), DisplayOptions.Detailed, DisplayOptions.ShowVertical, DisplayOptions.ShowPercent)
        Text = GetReportTitle()
    End Sub

    ''' <summary>
    ''' Shows the two sides of a statement (first, second) in grd, group by group (their ledgers
    ''' indented when detailed), side by side or one under the other (vertical, each row's share of
    ''' its side when percent), and each side's total in grdGT.
    ''' </summary>
    Friend Shared Sub ShowSides(ByVal grd As GridExtensions.MyGridControl, ByVal grdGT As GridExtensions.MyGridControl, ByVal first As Column, ByVal second As Column, ByVal detailed As Boolean, ByVal vertical As Boolean, ByVal percent As Boolean)
        Dim sideRows As Func(Of Column, List(Of Row)) = Function(side)
                                                             Dim rows As New List(Of Row)
                                                             For Each g As Row In side.Rows
                                                                 rows.Add(g)
                                                                 If detailed Then rows.AddRange(g.Rows.Cast(Of Row)().Select(Function(l) New Row With {.Name = "    " & l.Name, .Amount = l.Amount}))
                                                             Next
                                                             Return rows
                                                         End Function
        Dim firstRows As List(Of Row) = sideRows(first), secondRows As List(Of Row) = sideRows(second)
        grd.RowCount = 0
        If vertical Then
            grd.ColCount = If(percent, 3, 2)
            grd.RowCount = firstRows.Count + secondRows.Count + 2
            Dim i As Integer = 1
            For Each side As KeyValuePair(Of Column, List(Of Row)) In {New KeyValuePair(Of Column, List(Of Row))(first, firstRows), New KeyValuePair(Of Column, List(Of Row))(second, secondRows)}
                grd.Alpha(i, 1) = side.Key.columnName
                grd.Float(i, 2) = side.Key.Total
                i += 1
                For Each r As Row In side.Value
                    grd.Alpha(i, 1) = "  " & r.Name
                    grd.Float(i, 2) = r.Amount
                    If percent AndAlso side.Key.Total <> 0 Then grd.Float(i, 3) = Math.Round(r.Amount * 100 / side.Key.Total, 2)
                    i += 1
                Next
            Next
            grd.Alpha(0, 1) = "Particulars"
            grd.Alpha(0, 2) = "Amount"
            If percent Then grd.Alpha(0, 3) = "%"
        Else
            grd.ColCount = 4
            grd.RowCount = Math.Max(firstRows.Count, secondRows.Count)
            For Each side As KeyValuePair(Of Integer, List(Of Row)) In {New KeyValuePair(Of Integer, List(Of Row))(1, firstRows), New KeyValuePair(Of Integer, List(Of Row))(3, secondRows)}
                For i As Integer = 0 To side.Value.Count - 1
                    grd.Alpha(i + 1, side.Key) = side.Value(i).Name
                    grd.Float(i + 1, side.Key + 1) = side.Value(i).Amount
                Next
            Next
            grd.Alpha(0, 1) = first.columnName
            grd.Alpha(0, 3) = second.columnName
            grd.Alpha(0, 2) = "Amount"
            grd.Alpha(0, 4) = "Amount"
            grd.ColWidth(3) = 200
        End If
        grd.ColWidth(1) = 200
        grdGT.ColCount = 4
        grdGT.RowCount = 1
        grdGT.Alpha(0, 1) = "Total"
        grdGT.Float(0, 2) = first.Total
        grdGT.Alpha(0, 3) = "Total"
        grdGT.Float(0, 4) = second.Total
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Balance Sheet"
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
