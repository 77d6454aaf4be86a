' Displays a day book report in two Syncfusion grids. SetParam stores a ParamDayBook in
' DisplayOptions, and RefreshReport (also reached through UpdateReport) passes it to DayBookData
' to fetch the data. RefreshReport then rebuilds the column headers and writes each voucher row
' into grd, with the debit and credit totals going to grdGT. DisplayOptions must be set before a
' refresh, because it is handed straight to DayBookData.
Imports GridExtensions
Imports BELMEVEL.SmartList
Imports UtilityLibrary
Imports DRADEREL
Imports BELMEVEL.Reports.Collection.DayBook
Imports BELMEVEL.Reports.Utilities.Utility

<Serializable(), BELMEVEL.ColorScheme(ENUM_COLORSCHEME.lavenderBlue)> _
Public Class frmDayBook
    Inherits BaseReports
    Implements BELMEVEL.IReportForm
    Implements BELMEVEL.IWindowID
    Implements ISearchResult

#Region "windows form designer generated code "

    ''' <summary>
    ''' Set only by SetParam(Object), through a cast. RefreshReport passes it to DayBookData, and
    ''' ShowCustomize passes it to the base customization dialog.
    ''' </summary>
    Public DisplayOptions As ParamDayBook

    Private sBillType() As String
    Private dStartRow As Int32

    Private iStartCol As Int32
    Private closingBalanceColumnIndex As Int32
    Private bIsDateChanged As Boolean

    Private sVchAbbr As String
    Private cDrTotal As Decimal
    Private cCrTotal As Decimal
    Private sID As String

#End Region
    ''' <summary>
    ''' Values start at 1, and each member is the next column. MakeColumns sets ColCount to
    ''' CR_AMOUNT (11), so PendingAmount, CommissionRate and CommissionAmount fall outside the grids
    ''' built here.
    ''' </summary>
    Private Enum ECOL
        ID = 1
        VDate
        PARTICULARS
        P1
        P2
        P3
        P4
        VType
        VNo
        DR_AMOUNT
        CR_AMOUNT
        PendingAmount
        CommissionRate
        CommissionAmount
    End Enum
    Private Sub Customize()

    End Sub

    Private Sub ShowGrid()
    End Sub

    Private Sub MakeColumns()
        ' Setting RowCount to 1 keeps only header row 0, which drops any rows from an earlier
        ' refresh before new ones are written.
        grd.ColCount = ECOL.CR_AMOUNT
        grd.RowCount = 1
        grd.Alpha(0, ECOL.VDate) = "Date"
        grd.Alpha(0, ECOL.PARTICULARS) = "Particulars"
        grd.Alpha(0, ECOL.VType) = "Vch Type"
        grd.Alpha(0, ECOL.VNo) = "Vch No."
        grd.Alpha(0, ECOL.DR_AMOUNT) = "Debit Amount"
        grd.Alpha(0, ECOL.CR_AMOUNT) = "Credit Amount"
        ' These columns are hidden with zero width rather than removed. ID still holds the voucher
        ' ID that FillVouchers writes.
        For Each col As ECOL In New ECOL() {ECOL.ID, ECOL.P1, ECOL.P2, ECOL.P3, ECOL.P4}
            grd.ColWidth(col) = 0
        Next
        grd.ColWidth(ECOL.PARTICULARS) = 200
    End Sub

    Private Sub PutColorLine()
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return Nothing
    End Function

    Private Function GetCentreName() As String
        Return Nothing
    End Function

    Private Function GetLedgerName() As String
        Return Nothing
    End Function
    Private Function GetLedgerAddress() As String
        Return Nothing
    End Function

    Private Function GetGroupName() As String
        Return Nothing
    End Function

    Private Function FilterVoucherRowDaily(ByVal vrs As VoucherRowCollection, ByVal dt As Date) As VoucherRowCollection
        Return Nothing
    End Function

    Private Function FilterVoucherRowMonthly(ByVal vrs As VoucherRowCollection, ByVal startDate As Date, ByVal endDate As Date) As VoucherRowCollection
        Return Nothing
    End Function

    Private Function FillMultiAccountVouchers(ByRef dataRow As Integer, ByVal dr As Collection.DayBook.LedgerRow, ByVal vrs As VoucherRowCollection, ByVal openingBalance As Decimal) As Decimal
        Return Nothing
    End Function
    Private Sub PutDataRowWiseCollection()
    End Sub

    Private Sub FillGrandTotal(ByVal VoucherData As VoucherData)
        ' Uses the same column count as grd so the totals line up under the Debit Amount and
        ' Credit Amount columns. Row 0 is its only row.
        grdGT.ColCount = ECOL.CR_AMOUNT
        grdGT.RowCount = 1
        grdGT.Alpha(0, ECOL.PARTICULARS) = "Grand Total"
        grdGT.Float(0, ECOL.DR_AMOUNT) = VoucherData.AmountDrTotal
        grdGT.Float(0, ECOL.CR_AMOUNT) = VoucherData.AmountCrTotal
    End Sub

    ''' <summary>
    ''' datarow is passed ByRef and returns one past the last row written, so the next call
    ''' continues from there. For example, datarow 1 with 3 rows sets RowCount to 4, fills rows 1 to
    ''' 3 and returns 4.
    ''' </summary>
    Private Sub FillVouchers(ByRef datarow As Integer, ByVal vrs As VoucherRowCollection)
        ' The grid grows before the loop so every index from datarow to datarow + Count - 1 exists
        ' when it is written.
        grd.RowCount = datarow + vrs.Count
        For Each vr As IVoucherRow In vrs
            grd.Integer(datarow, ECOL.ID) = vr.VoucherID
            grd.Date(datarow, ECOL.VDate) = vr.VoucherDate
            grd.Alpha(datarow, ECOL.PARTICULARS) = vr.Particulars
            grd.Alpha(datarow, ECOL.VType) = vr.Abbr
            grd.Alpha(datarow, ECOL.VNo) = vr.VoucherNo
            grd.Float(datarow, ECOL.DR_AMOUNT) = vr.AmountDr
            grd.Float(datarow, ECOL.CR_AMOUNT) = vr.AmountCr
            datarow += 1
        Next
    End Sub

    Private Sub FillVoucherDetail(ByRef dataRow As Int32, ByVal aas As DRADEREL.AccountingAllocations, ByVal dr As Collection.DayBook.VoucherRow)
    End Sub

    Private Function GetBillType(ByVal type As Integer) As String
        Return Nothing
    End Function
    Private Sub frmDayBook_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub frmDayBook_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub frmDayBook_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    End Sub

    Private Function GetVouchersIDsForMultiPrinting() As System.Collections.ArrayList
        Return Nothing
    End Function

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Public Overrides Sub RefreshReport(ByVal sender As Object)
        ' The result of GetData is cast to the day book Data type. A result of any other type
        ' throws InvalidCastException.
        Dim data As Collection.DayBook.Data = CType(New DayBookData(DisplayOptions).GetData(), Collection.DayBook.Data)
        MakeColumns()
        ' Starts at 1 because MakeColumns puts the headers in row 0.
        Dim dataRow As Integer = 1
        ' Each VoucherData appends its rows after the previous set. FillGrandTotal rewrites grdGT
        ' row 0 on every pass, so the totals shown are those of the last VoucherData.
        For Each vd As VoucherData In data.VoucherData
            FillVouchers(dataRow, vd.VoucherRows)
            FillGrandTotal(vd)
        Next
    End Sub

    Private Overloads Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
        ' Hands the current DisplayOptions to the base dialog, so it opens with the options in
        ' use.
        MyBase.ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

    Private Shadows Sub DrillDown(ByVal rowIndex As Int32)
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    End Sub

    Private Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        ' The default range is today to today. fileName is not used.
        SetParam(New ParamDayBook With {.FromDate = Today, .ToDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        ' The base class receives the options before the cast. An object that is not a
        ' ParamDayBook throws InvalidCastException on the next line, after the base call has
        ' already run.
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamDayBook)
    End Sub

    Public Sub ResizeToFit()
    End Sub

    Public Overrides Sub UpdateReport()
        ' Redraws by running the whole refresh with the stored DisplayOptions.
        RefreshReport(Me)
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Day Book"
    End Function

    Public Function GetDateRange() As String
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean()
        Return Nothing
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        ' Returns the detail grid first and then the totals grid, so callers get the rows before
        ' the grand total.
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function

    Private Sub grd_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Protected Overrides Sub CreateLetter()
    End Sub
    Private Sub CreateLetterForAGroupOfLedger(ByVal status As Object)
    End Sub
    Protected Overrides Function GetXML() As String
        Return Nothing
    End Function
    Public Function IsShowingSearchResult() As Boolean Implements ISearchResult.IsShowingSearchResult
        Return False
    End Function

    Private Sub frmDayBook_SideBarToggle(ByVal bExpanded As Boolean)
    End Sub

    Private Sub lblPrintAllVouchers_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub

    Private Sub lblAcceptOne_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub

    Private Sub lblAcceptAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub

    Private Sub AcceptOne()
    End Sub

    Private Sub AcceptAll()
    End Sub

End Class
