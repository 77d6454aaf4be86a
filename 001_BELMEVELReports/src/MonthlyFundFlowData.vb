' Builds the report data for the monthly fund flow. GetData runs PutData, which asks
' GetMonthDataNew for weekly, monthly, quarterly or whole-period rows according to
' Options.Periodicity. Each row's FillAmount runs a separate FundFlowData over the row's dates and
' takes the working capital at its start and end. The difference between them is the funds flow.
' GetMonthsData keeps running totals in class fields, and PutGrandTotal copies them afterwards.
' Dispose closes the recordsets and clears the stock table.
Imports ADODB
Imports Microsoft.VisualBasic
Imports BELMEVEL.Reports.Collection.MonthlyFundFlow
Imports bp = BELMEVEL.BusinessParty
Imports sp = BELMEVEL.StockPoint
Imports tr = BELMEVEL.Reports.Data.FundFlowTableAdapters
Imports dic = System.Data

<Serializable()> Public Class MonthlyFundFlowData
    Implements IReportData, IDisposable
    ''' <summary>
    ''' The same object is exposed untyped through Options, which most methods read.
    ''' </summary>
    Public Displayoptions As ParamMonthlyFundFlow
    Private OpForexGainLoss As Decimal
    Private PrevStartDate As Date
    Private dtForexVouchers As dic.DataTable
    Private HasTransactionMade As Boolean
    Private rsFund, rsOpenBal As Recordset
    Private dicStock As Hashtable

#Region "Multicurrency"
    ''' <summary>
    ''' Only Cash and Bank rows are divided by Multipler; a row with any other FCode comes back
    ''' unchanged.
    ''' </summary>
    Private Function ApplyMulticurrency(ByVal Multipler As Decimal, ByVal data As MainRow)
        With data
            If data.FCode = bp.AccountCode.Cash OrElse data.FCode = bp.AccountCode.Bank Then
                .OpeningBalance = .OpeningBalance / Multipler
                .ClosingBalance = .ClosingBalance / Multipler
                .OpStockValue = .OpStockValue / Multipler
                .ClStockValue = .ClStockValue / Multipler
                .StockChange = .StockChange / Multipler
            End If
            Return data
        End With
    End Function
#End Region
#Region " Private Utility functions and class variables"
    ''' <summary>
    ''' These fields are shared between row building and PutGrandTotal. cOpenBal ends as the last
    ''' row's closing value. cTotalOpBal holds the first row's opening, cTotalCLBal the last row's
    ''' closing, and cTotalFlow the sum of the row nets.
    ''' </summary>
    Private cFundFlow, cOpenBal, cClosBal, cCLForexGainLoss As Decimal
    Private cTotalOpBal, cTotalCLBal, cTotalFlow As Decimal

    Public Function GetData() Implements IReportData.GetData

        Return PutData()

    End Function

    Public Property Options() Implements IReportData.Options
        Get
            Return Displayoptions
        End Get
        Set(ByVal Value)
            Displayoptions = Value
        End Set
    End Property

    Private Function PutData() As MainRow
        ' This is a new implementation. Multicurrency is no longer applied at flux stage and
        ' all data is fetched as recorded in system


        ' Get the total fund generated in each month

        ' Get the OB for the first month

        ' Get opening and closing balance of category key 8,9,10 for first month
        '              for end of month-1: into a return table fund_details.OB_Cash_Bank

        ' CL balance diff will give the change in the stock level. 
        Dim ParentRow As MainRow
        Dim monthRow As MonthlyFundFlowRowCollection


        ParentRow = New MainRow
        monthRow = GetMonthDataNew()


        ParentRow.MonthDetails.Merge(monthRow)
        ' Must follow GetMonthDataNew, because it copies the totals that row building leaves in
        ' the fields.
        Me.PutGrandTotal(ParentRow)
        Return ParentRow
    End Function
#End Region

#Region "Get data from ProcACVoucher,ACVoucher,ACTransaction,AcMaster"

    Private Function FundSummary() As Recordset
        Dim StartDate, EndDate As Date
        Dim sCriteria As String
        StartDate = Displayoptions.PeriodStartDate
        EndDate = Displayoptions.PeriodEndDate

        Dim ForexGainLoss() As String = {bp.ForexGainLossKey}
        ' Added for the timebeing
        sCriteria = IIf(Displayoptions.CompanyKey <> -1, "bp.CompanyKey='" & Displayoptions.CompanyKey & "' AND ", "")

#Region "Stored Procedure Call"
        Dim Param As Parameter = Options.GetSPParameterNew
        ' The stored procedure takes the parameter that the options build.
        Dim ds As dic.DataSet = DBSql.ExecuteSP("spGetFundFlow", Param)
        ' No DataSet, or a DataSet with no tables, gives Nothing.
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then
            Return Nothing
        End If
        Dim hsFundFlow As dic.DataTable = ds.Tables(0)

#End Region

    End Function

    Private Function FundSummaryNew() As Recordset
        Return Nothing
    End Function

    Private Function GetOpeningBalance(ByVal sCriteria As String, ByVal sDateSql As String) As Recordset
        Dim Sql As String
        ' Each FCode's balance is debits minus credits rounded to 2 places, with ISNULL turning an
        ' empty sum into 0. Both arguments are joined straight after WHERE, so sCriteria must end
        ' with " AND " and sDateSql must be a complete condition ending in a space before GROUP
        ' BY.
        Sql = "SELECT bt.FCode, ROUND(ISNULL(SUM(CASE WHEN bt.Dr_Cr = 'D' THEN bt.Amount ELSE -bt.Amount END), 0), 2) AS OpeningBalance " & _
              "FROM ACTransaction bt INNER JOIN ACMaster bm ON bt.AcMasterKey = bm.AcMasterKey " & _
              "WHERE " & sCriteria & sDateSql & _
              "GROUP BY bt.FCode"
        Return DBSql.GetResultRecordset(Sql)
    End Function

#End Region

    Private Function GetGroupCriteria() As String
        Dim GroupCriteria As String
        ' A nonzero CompanyKey gives that key in quotes with a trailing space. A key of 0 gives
        ' the selected companies as a list.
        If Displayoptions.CompanyKey <> 0 Then
            GroupCriteria = "'" & Displayoptions.CompanyKey & "' "
        Else
            GroupCriteria = DBSql.GetList(Options.Companies.ToArray.Selected, True)
        End If
        Return GroupCriteria
    End Function
    Private Function GetMonthData() As MonthlyFundFlowRowCollection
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
    Private Function GetMonthDataNew() As MonthlyFundFlowRowCollection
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
        ' Any other periodicity gives one row over the whole period (0 months).
        Return GetMonthsData(0)
    End Function

    ''' <summary>
    ''' The period in rows of months months each (0: one row), each named by its first month: the
    ''' working capital at its start and end and the funds it gained (FillAmount); the totals take the
    ''' first opening, the last closing and the sum of the flows.
    ''' </summary>
    Private Function GetMonthsData(ByVal months As Integer) As MonthlyFundFlowRowCollection
        Dim coll As New MonthlyFundFlowRowCollection
        Dim dtTemp As Date = Options.PeriodStartDate
        While dtTemp <= Options.PeriodEndDate
            Dim Row As New MonthlyFundFlowRow With {.StartDate = dtTemp, .RangeMin = dtTemp}
            ' Rows are counted from the first of the start month, so a mid-month start gives a
            ' short first row. With months 3, quarters run from the start month rather than by
            ' calendar.
            Row.RangeMax = If(months = 0, Options.PeriodEndDate, New Date(dtTemp.Year, dtTemp.Month, 1).AddMonths(months).AddDays(-1))
            If Row.RangeMax > Options.PeriodEndDate Then Row.RangeMax = Options.PeriodEndDate
            ' EndDate and RangeMax hold the same clamped date.
            Row.EndDate = Row.RangeMax
            Row.Particulars = If(months = 0, Format(Row.RangeMin, "d-MMM-yyyy") & " to " & Format(Row.RangeMax, "d-MMM-yyyy"), Format(dtTemp, "MMMM yyyy"))
            Row.ColumnID = Format(Row.RangeMin, "ddMMMyy") & "_" & Format(Row.RangeMax, "ddMMMyy")
            ' cOpenBal goes in ByRef and comes back as this row's closing. The other numeric
            ' arguments are unused placeholders.
            FillAmount(0, 0, cOpenBal, 0, Row.RangeMin, Row.RangeMax, Row)
            ' Net is read just below, so it must be worked out before the totals.
            Row.CalculateNewNetNew()
            ' For example, rows with opening and closing values of 100 to 150 and then 150 to 120
            ' give a total opening of 100, a total closing of 120, and the sum of the two nets as
            ' the flow.
            If coll.Count = 0 Then cTotalOpBal = Row.Opening
            cTotalCLBal = Row.Closing
            cTotalFlow += Row.Net
            coll.Add(Row)
            dtTemp = Row.RangeMax.AddDays(1)
        End While
        Return coll
    End Function
    Private Function CalOpeningBalance() As Decimal

    End Function
    Private Function GetDailyData() As MonthlyFundFlowRowCollection


    End Function
    Private Function GetWeekData() As MonthlyFundFlowRowCollection

    End Function
    Private Function GetWeekDataNew() As MonthlyFundFlowRowCollection

        Dim coll As New MonthlyFundFlowRowCollection
        Dim Row As MonthlyFundFlowRow

        Dim iAmountCol As Integer
        Dim dtTemp As Date
        Dim dtTempEndDt As Date
        Dim cOpBal As Decimal
        Dim cTempStockValue As Decimal
        'This variable is used as previous month closing
        'when accounts maintained in dual currency.

        dtTemp = Options.PeriodStartDate

        While dtTemp <= Options.PeriodEndDate
            ' FillWeekData takes dtTemp ByVal, so the loop advances it itself below. Row comes
            ' back ByRef as a new row on each pass, and the returned balance becomes the next
            ' week's cOpBal.
            cOpBal = FillWeekData(iAmountCol, dtTemp, dtTempEndDt, cOpBal, cTempStockValue, Row)
            coll.Add(Row)
            ' Steps a full 7 days, matching the 7-day row span; only the last row is cut short, to
            ' PeriodEndDate.
            dtTemp = dtTemp.AddDays(7)
        End While

        'Calculates and populates the New Net field
        Dim rw As MonthlyFundFlowRow
        For Each rw In coll
            ' Nets are worked out only after every week row exists.
            rw.CalculateNewNetNew()
        Next

        Return coll
    End Function
    Private Function FillWeekData(ByRef iAmountCol As Integer, ByVal dtTemp As Date, ByVal dtTempEndDt As Date, _
                                  ByRef cOpBal As Decimal, ByVal cOpStock As Decimal, ByRef Row As MonthlyFundFlowRow) As Decimal
        Dim iStep As Integer
        Dim Str As String
        Dim cTempStockValue As Decimal

        Row = New MonthlyFundFlowRow
        Str = dtTempEndDt.ToString("MMM-yy", Globalization.DateTimeFormatInfo.InvariantInfo)


        ' The end date passed in is ignored. The week runs 6 days past dtTemp and is cut at
        ' PeriodEndDate.
        dtTempEndDt = dtTemp.AddDays(6)
        If dtTempEndDt > Options.PeriodEndDate Then
            dtTempEndDt = Options.PeriodEndDate
        End If

        Row.ColumnID = Format(dtTemp, "ddMMMyy") & "_" & _
        Format(dtTempEndDt, "ddMMMyy")
        Row.StartDate = dtTemp
        Row.EndDate = dtTempEndDt


        ' Rewinds the options' recordset before the row is filled. Options is late-bound, so
        ' ReportData must exist at run time.
        Options.ReportData.MoveFirst()
        cTempStockValue = Me.FillAmount(iAmountCol, iStep, cOpBal, cOpStock, dtTemp, dtTempEndDt, Row)

        'still closing as per top currency. hence changing Op bal accord to bottom currency
        If Options.MultiCFlag = MultiCurrency.Yes Then
            With Row
                cOpBal = cOpBal / Row.ApplicableCRate
                Row.CrRate = Row.ApplicableCRate
                Row.BCSymbol = Options.BaseCurrency.CurrencySymbol
            End With
        Else
            With Row
                Row.CrRate = 1
                Row.BCSymbol = Options.ForeignCurrency.CurrencySymbol
            End With
        End If

        ' The returned balance includes the row's stock change, so the next week starts from it.
        cOpBal += Row.StockChange
        Return cOpBal
    End Function

    Private Function FillAmount(ByRef iAmountCol As Integer, ByVal iStep As Integer, _
    ByRef cOpBal As Decimal, ByVal cOpStock As Decimal, _
    ByVal dtTempStartDate As Date, ByVal dtTempEndDate As Date, _
    ByRef Row As MonthlyFundFlowRow) As Decimal
        ' The working capital (current assets less current liabilities) at the start and at the end, as the fund flow works it out.
        Dim wc As Collection.BalanceSheet.WorkingCapitalRow() = CType(New FundFlowData With {.DisplayOptions = New ParamFundFlow With {.StartDate = dtTempStartDate, .EndDate = dtTempEndDate}}.GetData(), Collection.BalanceSheet.Data).WorkingCapitalRows.Cast(Of Collection.BalanceSheet.WorkingCapitalRow)().ToArray()
        ' The first working capital row is taken as the start and the second as the end. Fewer
        ' than two rows raises an index error.
        Row.Opening = wc(0).Amount
        Row.Closing = wc(1).Amount
        Row.OpeningBalance = Row.Opening
        Row.ClosingBalance = Row.Closing
        ' For example, an opening of 500 and a closing of 650 give a funds flow of 150.
        Row.FundsFlow = Row.Closing - Row.Opening
        ' The caller's running balance becomes this row's closing value.
        cOpBal = Row.Closing
        Return Row.Closing
    End Function

    Private Function GetForexGainLoss(ByVal StartDate As Date, ByVal EndDate As Date) As Decimal

    End Function

    ''' <summary>
    ''' Reads only the fields, so it shows whatever the last row build left in them.
    ''' </summary>
    Private Sub PutGrandTotal(ByRef ParentRow As MainRow)
        ParentRow.GrandTotal.Net = cTotalFlow
        ParentRow.GrandTotal.OpeningBalance = cTotalOpBal
        ParentRow.GrandTotal.ClosingBalance = cTotalCLBal
    End Sub

#Region "Dispose Method"
    ''' <summary>
    ''' Closes each recordset that was assigned, then drops the forex table and the stock table.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        If Not Me.rsFund Is Nothing Then
            rsFund.Close()
        End If
        If Not Me.rsOpenBal Is Nothing Then
            rsOpenBal.Close()
        End If

        dtForexVouchers = Nothing

        If Not Me.dicStock Is Nothing Then
            dicStock.Clear()
            dicStock = Nothing
        End If

    End Sub
#End Region

End Class
