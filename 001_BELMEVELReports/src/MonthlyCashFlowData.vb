' Builds the report data for the monthly cash flow. GetData and GetXML both go through PutData.
' PutData asks GetMonthDataNew for one row per day, seven-day week, month, quarter or whole
' period, according to Options.Periodicity. Each row is filled by FillAmount, which runs a
' separate CashFlowMergeData over that row's own date range and takes its inflow, outflow and
' nett. PutData then sums the rows into the totals, the averages and GrandTotal. DisplayOptions
' must be set first, and Dispose closes the only recordset field.
Imports ADODB
Imports Microsoft.VisualBasic
Imports BELMEVEL.Reports.Collection.MonthlyCashFlow
Imports bp = BELMEVEL.BusinessParty

<Serializable()> Partial Public Class MonthlyCashFlowData
    Implements IReportData, IDisposable

    Private rsCash As Recordset
    Private cTotalInflow, cTotalOutflow As Decimal

    Public DisplayOptions As ParamMonthlyCashFlow
#Region "Multicurrency"
    ''' <summary>
    ''' Divides the opening and closing cash and bank figures of data in place by Multipler.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As MainRow)
        With data
            .OpCash = .OpCash / Multipler
            .OpBank = .OpBank / Multipler
            .CLCash = .CLCash / Multipler
            .CLBank = .CLBank / Multipler
        End With

    End Function
#End Region
    ''' <summary>
    ''' Builds the whole report afresh on each call.
    ''' </summary>
    Public Function GetData() Implements IReportData.GetData
        Return PutData()
    End Function

    Public Function GetXML() As String
        ' Runs PutData again rather than reusing an earlier result, so each XML request repeats
        ' every per-row cash flow run.
        Return PutData.GetXml
    End Function

    ''' <summary>
    ''' The property is untyped. Under late binding a value that does not convert to
    ''' ParamMonthlyCashFlow fails at the assignment in the setter.
    ''' </summary>
    Public Property Options() Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value)
            DisplayOptions = Value
        End Set
    End Property

    ''' <summary>
    ''' A nonzero CompanyKey gives that single key in quotes; for example, 5 becomes '5'. A key of 0
    ''' gives the selected companies as a list built by DBSql.GetList.
    ''' </summary>
    Private Function GetGroupCriteria() As String
        Dim GroupCriteria As String
        If DisplayOptions.CompanyKey <> 0 Then
            GroupCriteria = "'" & DisplayOptions.CompanyKey & "'"
        Else
            GroupCriteria = DBSql.GetList(Options.Companies.ToArray.Selected, True)
        End If
        Return GroupCriteria
    End Function
#Region "Get data from ProcACVoucher,ACVoucher,ACTransaction,AcMaster"
    ''' <summary>
    ''' Two SELECTs over the same joins are joined by UNION, which also drops rows that appear in
    ''' both. Both leave out the forex gain/loss account. Both filter on the company unless
    ''' CompanyKey is -1. When ShowDailyCash is "Y", both stop Days*3 days after PeriodEndDate; for
    ''' example, Days 5 reaches 15 days past the end. The first SELECT takes lines with no
    ''' conversion rate and some amount, or a rate and an amount on the same side. The second takes
    ''' a rate on one side with an amount on the other.
    ''' </summary>
    Private Function CashSummary() As Recordset
        Dim Sql As String
        Sql = " SELECT " & _
       "  bt.Dr_Amount, " & _
           "  bt.Cr_Amount, " & _
           "  bm.FCode, " & _
           "  bt.VoucherKey, " & _
           "  bp.CompanyKey, " & _
           "  bt.TransactionDate as VoucherDate ," & _
           "  bm.GroupID, " & _
           "  bm.MasterType, " & _
           "  bt.Dr_Cr " & _
           "FROM " & _
           "  ACTransaction bt " & _
           "  INNER JOIN ACMaster bm ON bt.AcMasterKey = bm.AcMasterKey " & _
           "  Inner Join BizPartner bp ON bp.BizPartnerKey = bt.ControlAcKey " & _
           "WHERE " + _
            "bt.AcMasterKey <> '" & bp.ForexGainLossKey & "' AND " & _
            IIf(DisplayOptions.CompanyKey <> -1, "bp.CompanyKey = " & DisplayOptions.CompanyKey & " AND ", "") & _
            IIf(Options.ShowDailyCash = "Y" _
          , "bt.TransactionDate <= '" & DateAdd(DateInterval.Day, Options.Days * 3, Options.PeriodEndDate) & "' AND ", "") & _
                 " (((bt.Dr_ConversionRate = 0 AND bt.Cr_ConversionRate = 0) AND (bt.Dr_Amount <> 0 OR bt.Cr_Amount <> 0))" & _
                 " OR ((bt.Dr_ConversionRate <> 0 AND bt.Dr_Amount <> 0) OR (bt.Cr_ConversionRate <> 0 AND bt.Cr_Amount <> 0 )))" & _
           " UNION " & _
           " SELECT " & _
           "  bt.Dr_Amount, " & _
           "  bt.Cr_Amount, " & _
           "  bm.FCode, " & _
           "  bt.VoucherKey, " & _
           "  bp.CompanyKey, " & _
           "  bt.TransactionDate as VoucherDate ," & _
           "  bm.GroupID, " & _
           "  bm.MasterType, " & _
           "  bt.Dr_Cr " & _
           "FROM " & _
           "  ACTransaction bt " & _
           "  INNER JOIN ACMaster bm ON bt.AcMasterKey = bm.AcMasterKey " & _
           "  Inner Join BizPartner bp ON bp.BizPartnerKey = bt.ControlAcKey " & _
           "WHERE " + _
            "bt.AcMasterKey <> '" & bp.ForexGainLossKey & "' AND " & _
            IIf(DisplayOptions.CompanyKey <> -1, "bp.CompanyKey=" & DisplayOptions.CompanyKey & " AND ", "") & _
            IIf(Options.ShowDailyCash = "Y" _
          , "bt.TransactionDate <= '" & DateAdd(DateInterval.Day, Options.Days * 3, Options.PeriodEndDate) & "' AND ", "") & _
                " ((bt.Dr_ConversionRate <> 0 AND bt.Cr_Amount <> 0) OR (bt.Cr_ConversionRate <> 0 AND bt.Dr_Amount <> 0))" & _
           " ORDER BY VoucherDate"
        ' Rows come back sorted by VoucherDate, which the ORDER BY applies to the combined UNION
        ' result.
        Return DBSql.GetResultRecordset(Sql)
    End Function

    Private Function CashSummaryNew() As Recordset
        Return Nothing
    End Function

    ''' <summary>
    ''' The profit or loss booked before the period starts (income less expenses of the
    ''' company's transactions dated before PeriodStartDate), which opens the cash column.
    ''' </summary>
    Private Function CalculateProfitLoss() As Decimal
        Dim value As Object = New DBMisc().ExecuteQueryReturnField( _
            "SELECT ISNULL(SUM(bt.Cr_Amount - bt.Dr_Amount), 0) FROM ACTransaction bt INNER JOIN ACMaster bm ON bt.AcMasterKey = bm.AcMasterKey " & _
            "WHERE bm.MasterType IN ('I', 'E') AND bt.TransactionDate < @p0", Options.PeriodStartDate)
        ' Both a missing value and a database null give 0.
        If value Is Nothing OrElse IsDBNull(value) Then Return 0D
        Return CDec(value)
    End Function
#End Region

#Region "Generates DS for the report"
    Private Function PutData() As MainRow
        ' The -2 is rewritten to -1 on the options object itself, so the caller sees the change.
        ' Later queries then take the -1 branch, where CashSummary applies no company filter.
        If DisplayOptions.CompanyKey = -2 Then
            DisplayOptions.CompanyKey = -1
        End If

        ' This is a new implementation. Multicurrency is no longer applied at flux stage and
        ' all data is fetched as recorded in system

        Dim ParentRow As New MainRow

        Dim bankRow As New DebitCreditRow
        Dim cashRow As New DebitCreditRow

        Dim monthRow As MonthlyCashFlowRowCollection

        monthRow = GetMonthDataNew()

        ' The period rows are moved under the parent row before the loop below totals them.
        ParentRow.MonthDetails.Merge(monthRow)

        ' The whole period's flows are the sum of its period rows; the averages spread them over the rows.
        For Each r As MonthlyCashFlowRow In ParentRow.MonthDetails
            ParentRow.InFlowTotal += r.Inflow
            ParentRow.OutFlowTotal += r.OutFlow
        Next
        ParentRow.NettFlowTotal = ParentRow.InFlowTotal - ParentRow.OutFlowTotal
        ' An empty period, where the start is after the end, leaves the averages at their defaults
        ' instead of dividing by zero. For example, an inflow total of 1000 over 3 rows gives an
        ' average of 333.33.
        If ParentRow.MonthDetails.Count > 0 Then
            ParentRow.AverageInflow = Math.Round(ParentRow.InFlowTotal / ParentRow.MonthDetails.Count, 2)
            ParentRow.AverageOutFlow = Math.Round(ParentRow.OutFlowTotal / ParentRow.MonthDetails.Count, 2)
        End If
        ' GrandTotal repeats the three totals just worked out, so it must be set after the loop.
        ParentRow.GrandTotal._Inflow = ParentRow.InFlowTotal
        ParentRow.GrandTotal._Outflow = ParentRow.OutFlowTotal
        ParentRow.GrandTotal._Net = ParentRow.NettFlowTotal
        Return ParentRow
    End Function
#End Region
    Private Function GetMonthData() As MonthlyCashFlowRowCollection
        Select Case Options.Periodicity
            Case Periodicity.Daily
                Return GetDailyData()
            Case Periodicity.Weekly
                Return GetWeekData()

        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Daily and Weekly rows, months or quarters; any other periodicity gives the whole period as one row.
    ''' </summary>
    Private Function GetMonthDataNew() As MonthlyCashFlowRowCollection
        Select Case Options.Periodicity
            Case Periodicity.Daily
                Return GetDailyData()
            Case Periodicity.Weekly
                Return GetWeekDataNew()
            Case Periodicity.Monthly
                Return GetMonthsData(1)
            Case Periodicity.Quarterly
                Return GetMonthsData(3)
        End Select
        ' Any periodicity other than the four cases falls through to here. A value of 0 yields a
        ' single row that covers the whole period.
        Return GetMonthsData(0)
    End Function

    ''' <summary>The period in rows of months months each (0: one row), each named by its first month, or its dates when it is the whole period.</summary>
    Private Function GetMonthsData(ByVal months As Integer) As MonthlyCashFlowRowCollection
        Dim coll As New MonthlyCashFlowRowCollection
        Dim dtTemp As Date = Options.PeriodStartDate
        While dtTemp <= Options.PeriodEndDate
            Dim Row As New MonthlyCashFlowRow With {.StartDate = dtTemp, .RangeMin = dtTemp}
            ' Row ends are counted from the first of dtTemp's month. With months 1, a start on the
            ' 15th gives a short first row that ends at month end, and every later row starts on
            ' the 1st. With months 3, a start in month 2 gives a row up to the end of month 4, so
            ' quarters run from the start month rather than by calendar.
            Row.RangeMax = If(months = 0, Options.PeriodEndDate, New Date(dtTemp.Year, dtTemp.Month, 1).AddMonths(months).AddDays(-1))
            ' The last row is cut back to PeriodEndDate.
            If Row.RangeMax > Options.PeriodEndDate Then Row.RangeMax = Options.PeriodEndDate
            Row.Particulars = If(months = 0, Format(Row.RangeMin, "d-MMM-yyyy") & " to " & Format(Row.RangeMax, "d-MMM-yyyy"), Format(dtTemp, "MMMM yyyy"))
            ' The ID carries the row's first and last dates. With months 0 it spans the whole
            ' period.
            Row.ColumnID = "M_" & Format(Row.RangeMin, "ddMMMyy") & "_" & Format(Row.RangeMax, "ddMMMyy")
            ' FillAmount reads only Row's range, so the column and step arguments are just
            ' placeholders.
            FillAmount(0, 0, Row)
            coll.Add(Row)
            ' RangeMax is never before dtTemp, so each pass moves forward and the loop ends once
            ' PeriodEndDate is passed.
            dtTemp = Row.RangeMax.AddDays(1)
        End While
        Return coll
    End Function
    ''' <summary>The period in rows of one day each, each named by its date.</summary>
    Private Function GetDailyData() As MonthlyCashFlowRowCollection
        Dim coll As New MonthlyCashFlowRowCollection
        Dim dtTemp As Date = Options.PeriodStartDate
        While dtTemp <= Options.PeriodEndDate
            ' Each daily row's range is a single day, so FillAmount runs the cash flow once per
            ' day of the period.
            Dim Row As New MonthlyCashFlowRow With {.StartDate = dtTemp, .RangeMin = dtTemp, .RangeMax = dtTemp}
            Row.Particulars = Format(dtTemp, "d-MMM-yyyy")
            Row.ColumnID = "D_" & Format(dtTemp, "ddMMMyy")
            FillAmount(0, 0, Row)
            coll.Add(Row)
            dtTemp = dtTemp.AddDays(1)
        End While
        Return coll
    End Function
    Private Function GetWeekData() As MonthlyCashFlowRowCollection
    End Function
    ''' <summary>
    ''' Splits the period into seven-day weeks from PeriodStartDate. The loop ends only because
    ''' FillWeekData moves dtTemp forward through ByRef. A period whose start is after its end
    ''' yields an empty collection.
    ''' </summary>
    Private Function GetWeekDataNew() As MonthlyCashFlowRowCollection

        Dim coll As New MonthlyCashFlowRowCollection
        Dim Row As MonthlyCashFlowRow
        Dim iAmountCol As Integer
        Dim iStep As Integer
        Dim dtTemp As Date
        Dim dtTempEndDt As Date
        dtTemp = Options.PeriodStartDate
        ' This first end date is overwritten by FillWeekData on every pass.
        dtTempEndDt = Options.PeriodStartDate.AddDays(6)
        While dtTemp <= Options.PeriodEndDate
            ' FillAmount reads only Row, so iAmountCol and iStep stay 0.
            Row = FillWeekData(iAmountCol, dtTemp, dtTempEndDt)
            FillAmount(iAmountCol, iStep, Row)
            coll.Add(Row)
        End While
        Return coll
    End Function
    Private Function FillWeekData(ByRef iAmountCol As Integer, ByRef dtTemp As Date, ByRef dtTempEndDt As Date) As MonthlyCashFlowRow
        Dim Row As New MonthlyCashFlowRow
        ' Weeks are counted from PeriodStartDate, not from a fixed weekday. The last week is cut
        ' at PeriodEndDate; for example, a 10-day period gives one 7-day row and one 3-day row.
        dtTempEndDt = dtTemp.AddDays(6)
        If dtTempEndDt > Options.PeriodEndDate Then
            dtTempEndDt = Options.PeriodEndDate
        End If
        Row.ColumnID = "W_" & Format(dtTemp, "ddMMMyy") & "_" & Format(dtTempEndDt, "ddMMMyy")
        Row.StartDate = dtTemp
        Row.RangeMin = dtTemp
        Row.RangeMax = dtTempEndDt
        Row.Particulars = Format(dtTemp, "d-MMM-yyyy") & " to " & Format(dtTempEndDt, "d-MMM-yyyy")
        ' Moving dtTemp forward through ByRef is what lets GetWeekDataNew's loop reach its end.
        dtTemp = dtTempEndDt.AddDays(1)
        Return Row
    End Function
    ''' <summary>The row's inflow, outflow and nett flow of cash and bank over its dates (the cash flow's, CashFlowMergeData).</summary>
    Private Sub FillAmount(ByVal iAmountCol As Integer, ByRef iStep As Integer, ByRef Row As MonthlyCashFlowRow)
        ' Only StartDate and EndDate are set on the new ParamCashFlow, so every other option keeps
        ' its default. A new CashFlowMergeData is built for each row.
        Dim flow As BELMEVEL.Reports.Collection.BalanceSheet.Data = New CashFlowMergeData With {.DisplayOptions = New ParamCashFlow With {.StartDate = Row.RangeMin, .EndDate = Row.RangeMax}}.DoWork()
        ' The left side's total is the row's inflow and the right side's total is its outflow.
        Row.Inflow = flow.Left.Total
        Row.OutFlow = flow.Right.Total
        Row.NettFlow = flow.Nett
    End Sub


#Region "Dispose Method"
    ''' <summary>
    ''' Only the recordset is released, and only when one was assigned.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not rsCash Is Nothing Then
            rsCash.Close()
        End If
    End Sub
#End Region


End Class
