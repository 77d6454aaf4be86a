#Region "Imports"
Imports System
Imports System.Data
Imports BELMEVEL.Reports.Collection
Imports Win = Syncfusion.Windows.Forms
#End Region

#Region " class VoucherRegisterData "
''' <summary>
''' Marked Serializable, so every field here is serialized with the report unless marked
''' NonSerialized, and any field type added here must itself be serializable.
''' </summary>
<Serializable()> Public Class VoucherRegisterData
    Implements IReportData

    Public DisplayOptions As ParamVoucherRegister
    Private rsVchCount As ADODB.Recordset
    Private rsCancelledCountX As ADODB.Recordset
    Private dtVoucherCount As DataTable


#Region "declare constructor"


    Public Sub New()

    End Sub
#End Region


#Region "Multi-Currency"

    ''' <summary>
    ''' No return type is declared, so this returns Object. data is ByRef, so the callee may
    ''' replace the caller's row reference as well as change its values.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.MonthlyVoucherRegister.MainRow)

    End Function

#End Region


    ''' <summary>The register of the options: a MainRow (ShowGrid).</summary>
    Public Function GetData() As Object Implements IReportData.GetData
        Return ShowGrid()
    End Function

    'get /set the Options
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            DisplayOptions = CType(Value, ParamVoucherRegister)
        End Set
    End Property

    ''' <summary>
    ''' The vouchers of the options' type (all types when it is 0) over the period, counted day by
    ''' day, week by week or month by month as its Period asks: one row each with the vouchers
    ''' that stand and those cancelled.
    ''' </summary>
    Private Function ShowGrid() As Collection.MonthlyVoucherRegister.MainRow
        GetVoucherCount()
        Dim rows As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Select Case DisplayOptions.Period
            Case ENUM_PERIOD.Daily : rows = GetDailyData()
            Case ENUM_PERIOD.Weekly : rows = GetWeekData()
            Case Else : rows = GetMonthData()
        End Select
        Return New Collection.MonthlyVoucherRegister.MainRow With {.VoucherName = GetVchName(), .MonthlyFundFlowRows = rows}
    End Function

    ''' <summary>One row a month from the month of the start date to that of the end date.</summary>
    Private Function GetMonthData() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Dim rows As New Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Dim month As New Date(DisplayOptions.StartDate.Year, DisplayOptions.StartDate.Month, 1)
        While month <= DisplayOptions.EndDate
            Dim row As New Collection.MonthlyVoucherRegister.MonthlyFundFlowRow With {.Particulars = month.ToString("MMMM yyyy"), .RangeMin = month, .RangeMax = month.AddMonths(1).AddDays(-1)}
            FillCount(0, 0, row)
            rows.Add(row)
            month = month.AddMonths(1)
        End While
        Return rows
    End Function

    Private Function GetMonthDataNew() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Return Nothing
    End Function

    ''' <summary>One row a day of the period.</summary>
    Private Function GetDailyData() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Dim rows As New Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        For i As Integer = 0 To CInt((DisplayOptions.EndDate.Date - DisplayOptions.StartDate.Date).TotalDays)
            Dim d As Date = DisplayOptions.StartDate.Date.AddDays(i)
            Dim row As New Collection.MonthlyVoucherRegister.MonthlyFundFlowRow With {.Particulars = d.ToString("d-MMM-yyyy"), .RangeMin = d, .RangeMax = d}
            FillCount(0, 0, row)
            rows.Add(row)
        Next
        Return rows
    End Function

    ''' <summary>One row a week (seven days from the start date) of the period.</summary>
    Private Function GetWeekData() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Dim rows As New Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Dim d As Date = DisplayOptions.StartDate.Date
        While d <= DisplayOptions.EndDate
            rows.Add(FillWeekDataNew(0, d, d.AddDays(6)))
            d = d.AddDays(7)
        End While
        Return rows
    End Function

    Private Function GetWeekDataNew() As Collection.MonthlyVoucherRegister.MonthlyFundFlowRowCollection
        Return Nothing
    End Function

    ''' <summary>
    ''' All four arguments are ByRef, so any change made inside to the row index, the amount
    ''' column or either date is seen by the caller after the call.
    ''' </summary>
    Private Function FillWeekData(ByRef datarow As Integer, ByRef iAmountCol As Integer, ByRef dtTemp As Date, ByRef dtTempEndDt As Date) As Collection.MonthlyVoucherRegister.MonthlyFundFlowRow
        Return Nothing
    End Function

    ''' <summary>
    ''' Both dates are ByRef, so moving either one inside carries over to the caller's next
    ''' step.
    ''' </summary>
    Private Function FillWeekDataNew(ByRef iAmountCol As Integer, ByRef dtTemp As Date, ByRef dtTempEndDt As Date) As Collection.MonthlyVoucherRegister.MonthlyFundFlowRow
        If dtTempEndDt > DisplayOptions.EndDate Then dtTempEndDt = DisplayOptions.EndDate
        Dim row As New Collection.MonthlyVoucherRegister.MonthlyFundFlowRow With {.Particulars = dtTemp.ToString("d-MMM-yyyy") & " to " & dtTempEndDt.ToString("d-MMM-yyyy"), .RangeMin = dtTemp, .RangeMax = dtTempEndDt}
        FillCount(iAmountCol, 0, row)
        Return row
    End Function

    ''' <summary>
    ''' iAmountCol is passed by value while iStep and row are ByRef. Only changes to the last
    ''' two reach the caller.
    ''' </summary>
    ''' <summary>The row's counts: the vouchers dated in its range that stand and those cancelled (dtVoucherCount).</summary>
    Private Sub FillCount(ByVal iAmountCol As Integer, ByRef iStep As Integer, ByRef row As Collection.MonthlyVoucherRegister.MonthlyFundFlowRow)
        Dim r As Collection.MonthlyVoucherRegister.MonthlyFundFlowRow = row
        Dim inRange As Func(Of DataRow, Boolean) = Function(x) CDate(x("VoucherDate")) >= r.RangeMin AndAlso CDate(x("VoucherDate")) < r.RangeMax.AddDays(1)
        row.TotalVouchers = dtVoucherCount.Select().Where(Function(x) inRange(x) AndAlso Not CBool(x("IsCancelled"))).Sum(Function(x) CDec(x("Vouchers")))
        row.Cancelled = dtVoucherCount.Select().Where(Function(x) inRange(x) AndAlso CBool(x("IsCancelled"))).Sum(Function(x) CDec(x("Vouchers")))
    End Sub

    ''' <summary>The name of the options' voucher type; "All Vouchers" when it is 0.</summary>
    Private Function GetVchName() As String
        If DisplayOptions.VchType = 0 Then Return "All Vouchers"
        Return CheckNullString(New DBMisc().ExecuteQueryReturnField("SELECT Name FROM VoucherType WHERE VoucherType_Id = @p0", DisplayOptions.VchType))
    End Function

    ''' <summary>The vouchers (not optional) of the options' type in the period, counted a day, standing and cancelled apart.</summary>
    Private Sub GetVoucherCount()
        dtVoucherCount = New DBMisc().GetDataTableSQL("SELECT VoucherDate, IsCancelled, COUNT(*) AS Vouchers FROM Vouchers WHERE IsOptional = 0 AND VoucherDate >= @p0 AND VoucherDate <= @p1 " &
            "AND (@p2 = 0 OR VoucherTypesID = @p2) GROUP BY VoucherDate, IsCancelled", DisplayOptions.StartDate, DisplayOptions.EndDate, DisplayOptions.VchType)
    End Sub

    Private Sub GetVoucherCountNew()
    End Sub

End Class
#End Region
