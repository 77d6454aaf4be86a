' Reads the interest-calculation lines of one ledger, works out interest on each over three
' windows counted by calendar month, and returns a report tree. GetData finds the latest voucher
' date and queries the lines of the ledger named by DisplayOptions.LedgerName. For each line it
' computes eleven-, twelve- and thirteen-month interest at DisplayOptions.IRateOfInterest, plus
' the days to payment, through CalculateInterestByCalendarMonth and ConvertDate. It then calls
' PutInterestData, which builds a country, region and ledger row tree in the rows and row fields
' and appends it to the list GetData returns. Options must be set before GetData, which reads it
' without a check.
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.Interest
Imports BELMEVEL.Reports.ReportUtil

<Serializable()> Public Class LedgerInterestData
    Implements IReportData

    ''' <summary>
    ''' Set only through Options. GetData reads LedgerName, which must convert to an integer, and
    ''' IRateOfInterest, a percentage divided by 100 before use.
    ''' </summary>
    Private DisplayOptions As ParamBillsReceivables
    Private s As String
    Private s1 As String
    Private rsInterestDetail As ADORecordset
    Private rsVoucherDetail As ADORecordset
    Private rsOpeningAmount As ADORecordset
    Private rsPending As ADORecordset


    ''' <summary>
    ''' Filled by PutInterestData on each GetData call, replacing any earlier tree.
    ''' </summary>
    Private rows As InterestRowCollection
    Private row As InterestRow
    Private cPendingTotal As Decimal
    Private cOpeningTotal As Decimal
    Private cTotalInterest As Decimal

    ''' <summary>
    ''' Converts data.xValue from data.sCurrency into the base currency through
    ''' ReportUtil.CurrencyMultiplier, scaled by Multipler.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As InterestData)
        Return ReportUtil.CurrencyMultiplier(data.xValue, data.sCurrency, CurrentApp.BaseCurrency, mstrConnectionString, Multipler)
    End Function

    Public Function GetData() As Object Implements IReportData.GetData

        '11 Months Interest
        Dim dElevenMonth As Decimal
        '12 Months Interest
        Dim dTwelveMonth As Decimal
        '.13 Months Interest
        Dim dThirteenMonth As Decimal

        Dim datBooksBeginFrom As Date
        Dim datStartingDate As Date

        Dim adors As ADORecordset
        Dim gt As New System.Collections.ArrayList


        datBooksBeginFrom = CurrentApp.BooksBeginFrom

        Dim sSQL As String
        ' The latest voucher date across all of tblVoucher, whatever the ledger.
        sSQL = "SELECT MAX(dtVoucherDate) AS [DTDate] FROM tblVoucher"
        adors = New ADORecordset(mstrConnectionString, sSQL)
        datStartingDate = GetDBDate(adors.Fields("DTDate").Value)
        adors.CloseRecordset()
        adors = Nothing

        Dim xValue As Decimal

        ' The books-begin date is written with the invariant culture and wrapped in
        ' mstrDateFunction, so the text does not depend on the machine's locale. CInt on
        ' LedgerName throws InvalidCastException for a non-numeric name. Rows come ordered by
        ' ledger, then by voucher date.
        sSQL = "SELECT TAB.iVoucherID AS iVoucherID, TAB.LedgerID AS LEDGERID, TAB.dtVoucherDate AS dtVoucherDate, TAB.strDescription AS strDescription, " & _
                                            "TAB.sCurrency AS sCurrency, TAB.xValue AS xValue, TAB.tmPaymentDate AS tmPaymentDate, TAB.xRate AS xRate, TAB.Credit AS Credit  From ( " & _
                                            "SELECT tblVoucher.iVoucherID AS iVoucherID, tblvoucher.LedgerID AS iBilledLedgerID, tblLedger.strDescription AS strDescription, InterestCalculation.LedgerID, InterestCalculation.tmPaymentDate, " & _
                                            "InterestCalculation.xValue AS xValue,tblVoucher.sCurrency," & _
                                            "tblcurrency.xRate AS xRate, InterestCalculation.Credit AS Credit,tblVoucher.dtVoucherDate AS dtVoucherDate From InterestCalculation INNER JOIN" & _
                                                " tblLedger ON InterestCalculation.LEDGERID = tblLedger.LEDGERID INNER JOIN" & _
                                                " tblvoucher ON   InterestCalculation.VoucherID = tblvoucher.VoucherID INNER JOIN " & _
                                                "tblCurrency ON InterestCalculation.sCurrency=tblCurrency.sCurrency WHERE " & _
                                           " InterestCalculation.dtVoucherDate <=" & mstrDateFunction & "('" & CurrentApp.BooksBeginFrom.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "') AND " & _
                                           "InterestCalculation.LedgerID=" & CInt(Me.DisplayOptions.LedgerName) & _
                                            ") AS TAB " & _
                                             "ORDER BY  TAB.LEDGERID ASC, TAB.dtVoucherDate asc"
        adors = New ADORecordset(mstrConnectionString, sSQL)

        Dim datPaymentDate As Date
        Dim iLedgerID As Integer
        Dim datVoucherDate As Date
        Dim iDayCount As Integer

        adors.MoveFirst()

        While adors.EOF = False

            iLedgerID = GetDBInt(adors.Fields("LEDGERID").Value)

            ' The principal is read from the Credit column, not from xValue.
            xValue = GetDBCur(adors.Fields("Credit").Value)

            datPaymentDate = GetDBDate(adors.Fields("tmPaymentDate").Value)

            datVoucherDate = GetDBDate(adors.Fields("dtVoucherDate").Value)

            ' The eleven-month window runs from one month after the voucher date to twelve months
            ' after it. AddMonths clamps to the month's end, so a voucher on the 31st starts on
            ' the 30th of a 30-day month.
            dElevenMonth = CalculateInterestByCalendarMonth(CDec(Me.DisplayOptions.IRateOfInterest) / 100, xValue, ConvertDate(datVoucherDate.AddMonths(1)), ConvertDate(datVoucherDate.AddMonths(12)))

            ' Twelve-month window: from the voucher date through the day before the
            ' twelve-month anniversary.
            dTwelveMonth = CalculateInterestByCalendarMonth(CDec(Me.DisplayOptions.IRateOfInterest) / 100, xValue, ConvertDate(datVoucherDate.AddMonths(0)), ConvertDate(datVoucherDate.AddMonths(12).AddDays(-1)))

            ' The thirteen-month window starts one month before the voucher date and ends on the
            ' same day as the twelve-month window.
            dThirteenMonth = CalculateInterestByCalendarMonth(CDec(Me.DisplayOptions.IRateOfInterest) / 100, xValue, ConvertDate(datVoucherDate.AddMonths(-1)), ConvertDate(datVoucherDate.AddMonths(12).AddDays(-1)))

            ' Whole days from voucher to payment, since ConvertDate drops the time of day from
            ' both.
            iDayCount = ConvertDate(datPaymentDate).Subtract(ConvertDate(datVoucherDate)).Days

            adors.MoveNext()

        End While

        adors.CloseRecordset()

        ' The tree reaches the caller only through gt, so GetData returns a list holding one
        ' InterestRowCollection.
        PutInterestData(gt)
        GetData = gt
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal Value As Object)
            Me.DisplayOptions = Value
        End Set
    End Property

    Private Function GetLedgers() As String
    End Function

    ''' <summary>
    ''' Each level is made by Add on the level above: one country row from BaseCountry, one region
    ''' row from BaseRegion, and one ledger row labelled "A1".
    ''' </summary>
    Private Function PutInterestData(ByRef gt As System.Collections.ArrayList) As InterestRowCollection
        Dim groupRollover As BELMEVEL.Reports.Collection.Interest.GroupRowCollection
        Dim groupRow As BELMEVEL.Reports.Collection.Interest.GroupRow
        Dim ledgerRollover As BELMEVEL.Reports.Collection.Interest.LedgerRowCollection
        Dim ledgerRow As BELMEVEL.Reports.Collection.Interest.LedgerRow
        Dim orderType As BELMEVEL.Reports.Collection.Interest.OrderTypeRowCollection
        Dim orderTypeRow As BELMEVEL.Reports.Collection.Interest.OrderTypeRow
        rows = New InterestRowCollection
        row = rows.Add
        row.strDescription = CurrentApp.BaseCountry
        groupRollover = row.Rows
        groupRow = groupRollover.Add()

        groupRow.strDescription = CurrentApp.BaseRegion
        ledgerRollover = groupRow.Rows
        ledgerRow = ledgerRollover.Add()
        ledgerRow.strDescription = "A1"

        gt.Add(rows)

    End Function

    ''' <summary>
    ''' Splits the inclusive range from startDate to endDate into calendar-month slices and adds
    ''' each slice's simple interest. If startDate is after endDate, the loop never runs and the
    ''' result is 0.
    ''' </summary>
    Private Function CalculateInterestByCalendarMonth(ByVal rateOfInterest As Decimal, ByVal amount As Decimal, ByVal startDate As Date, ByVal endDate As Date) As Decimal
        'This function is use to calculate interest on month basis

        Dim datTempToDate As Date
        Dim datMonthEndDate As Date
        Dim datCalendorMonthFromDate As Date
        Dim datCalendarMonthToDate As Date

        Dim dInterestPerDay As Decimal
        Dim dInterestPeriodMonth As Decimal
        Dim dInterestPeriodDays2 As Decimal

        Dim iDaysForThatMonth As Integer

        datCalendarMonthToDate = Nothing

        datTempToDate = startDate
        datMonthEndDate = Nothing

        While ConvertDate(datTempToDate) <= ConvertDate(endDate)
            datCalendorMonthFromDate = datTempToDate
            datCalendarMonthToDate = LastDayOfMonth(datTempToDate)
            ' The last slice is cut at endDate, so a range ending mid-month counts only the days
            ' up to it.
            If ConvertDate(datCalendarMonthToDate) > ConvertDate(endDate) Then datCalendarMonthToDate = endDate

            ' Both ends count. When LastDayOfMonth gives the month's end, the range from the 20th
            ' of a 31-day month to the 10th of the next makes slices of 12 and 10 days.
            iDaysForThatMonth = ConvertDate(datCalendarMonthToDate).Subtract(ConvertDate(datCalendorMonthFromDate)).Days + 1
            ' Uses a 365-day year for every slice: 36500 at a rate of 0.12 earns 12 a day, so the
            ' 22 days above come to 264.
            dInterestPerDay = amount * rateOfInterest / 365
            dInterestPeriodDays2 = iDaysForThatMonth * dInterestPerDay
            dInterestPeriodMonth = dInterestPeriodMonth + dInterestPeriodDays2
            ' The next slice starts the day after the current month's end, so days are never
            ' counted twice.
            datTempToDate = LastDayOfMonth(datTempToDate).AddDays(1)
        End While

        CalculateInterestByCalendarMonth = dInterestPeriodMonth
    End Function

    ''' <summary>
    ''' Strips the time of day by formatting to text and parsing it back, so comparisons and day
    ''' counts work on whole dates.
    ''' </summary>
    Private Function ConvertDate(ByVal dateToConvert As Date) As Date

        ConvertDate = CDate(Format(dateToConvert, "dd-MMM-yyyy"))

    End Function

    Private Function RoundOff(ByVal dNumber As Decimal, ByVal iRoundType As Integer, ByVal dLimit As Decimal) As Decimal
        '**********************************************************************************'
        'Purpose    :   Thid functio used as Round of figure according round of limit
        'Inputs     :   dNumber     - Number to be round of
        '               iRoundType  - Round off type
        '                               0 - None
        '                               1 - Base on Number of Digest
        '                               2 - Base on number to round to
        '               dLimit      - Limit foe round of
        'Returns    :   Round off number as per Round of limit if any
        '**********************************************************************************'

        Dim iNumberInDigit As Integer
        Dim iNumberInRound As Decimal



    End Function

End Class
