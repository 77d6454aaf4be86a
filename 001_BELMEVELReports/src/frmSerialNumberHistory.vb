' Shows the voucher history of one serial number of one stock item in a grid, one row per voucher.
' The constructor gives the form a default ParamSerialNumberHistory as its Options, and every
' later cast of Options relies on that type. Load writes the header row, fetches the data and sets
' up the second grid, grdGT. The rows themselves are written only by UpdateReport, which
' re-fetches through SerialNumberHistoryData. RefreshReport, SetParam and the Customize dialog all
' end in UpdateReport, so the grid always follows the current Options.
Imports Microsoft.VisualBasic.Compatibility
Imports Syncfusion.Windows.Forms.Grid
Imports CustomControls
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.DAL

''' <summary>
''' History of one serial number of one stock item. frmSerialNumberDetails.DrillDown opens it with
''' SerialNumber and StockItemID already set in its options.
''' </summary>
<Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.SerialNumberDetails)> _
Public Class frmSerialNumberHistory
    Inherits BELMEVEL.Reports.BaseReports
    Implements IReportForm
    Implements BELMEVEL.IWindowID

    ''' <summary>
    ''' Typed copy of Options, taken by Customize during Load.
    ''' </summary>
    Private DisplayOptions As ParamSerialNumberHistory
    Private startRow As Integer
    ''' <summary>
    ''' Result of the latest FillData call; UpdateReport reads VoucherRows from it, and each
    ''' FillData replaces it.
    ''' </summary>
    Private data As BELMEVEL.Reports.Collection.SerialNumberDetails.VoucherData

    ''' <summary>
    ''' Grid column indices. Row 0 holds the headers written in InitialiseGrdDet.
    ''' </summary>
    Private Enum ECOL
        ''' <summary>
        ''' Data columns start at 1, so grid column 0 stays outside them; Amount is the highest
        ''' value and fixes the column count.
        ''' </summary>
        VchrDate = 1
        PartyName = 2
        Address = 3
        VoucherType = 4
        VoucherNumber = 5
        GodownName = 6
        BatchName = 7
        Rate = 8
        Symbol = 9
        Discount = 10
        Amount = 11
    End Enum

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Options must hold a ParamSerialNumberHistory before Load, since Customize, ShowCustomize
        ' and GetReportTitle all cast it to that type.
        Me.Options = New ParamSerialNumberHistory
    End Sub

    Private Sub Customize()

        Me.DisplayOptions = CType(Me.Options, ParamSerialNumberHistory)

    End Sub

    Private Sub InitialiseGrdDet()

        ' ColCount = 11 gives the grid columns 1 to 11 beside column 0, one for each ECOL value.
        Me.grd.ColCount = ECOL.Amount
        Me.grd.GetGridCell(0, ECOL.VchrDate).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_HDR_DATE, True)
        Me.grd.GetGridCell(0, ECOL.PartyName).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_ACCOUNT, True)
        Me.grd.GetGridCell(0, ECOL.Address).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_ADDRESS, True)
        Me.grd.GetGridCell(0, ECOL.VoucherType).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_VOUCHER_TYPE, True)
        Me.grd.GetGridCell(0, ECOL.VoucherNumber).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_VOUCHER_NUMBER, True)
        Me.grd.GetGridCell(0, ECOL.GodownName).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_GODOWN, True)
        Me.grd.GetGridCell(0, ECOL.BatchName).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_BATCH, True)
        Me.grd.GetGridCell(0, ECOL.Rate).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_HDR_RATE, True)
        Me.grd.GetGridCell(0, ECOL.Symbol).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_APPEARANCE_SYMBOL, True)
        Me.grd.GetGridCell(0, ECOL.Discount).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_LINE_DISCOUNT, True)
        Me.grd.GetGridCell(0, ECOL.Amount).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_HDR_AMOUNT, True)

    End Sub

    Private Sub frmSerialNumberHistory_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.grd.BorderStyle = BorderStyle.None
        ' Headers are written before any data is fetched; row 0 is never overwritten by
        ' UpdateReport.
        Me.InitialiseGrdDet()
        Me.Customize()

        ' FillData only stores the fetched rows in data; nothing is written to the grid here.
        Me.FillData()
        ' The handler is attached in code rather than with Handles. It keeps grdGT scrolled to its
        ' first column.
        AddHandler Me.grdGT.LeftColChanged, AddressOf Me.grdGT_LeftColChanged
        Me.grdGT.BorderStyle = BorderStyle.None
        ApplyGridSettings(Me.grdGT)
        ' grdGT columns 1, 7 and 8 use the AmtCalcGrid cell type.
        Me.grdGT.Appearance(GridRangeInfo.Col(1)).CellType = "AmtCalcGrid"
        Me.grdGT.Appearance(GridRangeInfo.Col(7)).CellType = "AmtCalcGrid"
        Me.grdGT.Appearance(GridRangeInfo.Col(8)).CellType = "AmtCalcGrid"

        ' Runs after both grids are configured; Resize and ResizeToFit call it again.
        Me.CheckSize()

    End Sub


    Private Sub frmSerialNumberHistory_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        Me.CheckSize()

    End Sub

    Private cTotOrdQty As Decimal = Decimal.Zero
    Private cTotBalQty As Decimal = Decimal.Zero
    Private cValue As Decimal = Decimal.Zero
    Private cTotValue As Decimal = Decimal.Zero
    Private cNoOfDays As Decimal = Decimal.Zero

    ''' <summary>
    ''' Pins grdGT's left column at 1. Setting LeftColIndex raises this event again, and the
    ''' inequality check stops that from repeating endlessly.
    ''' </summary>
    Private Sub grdGT_LeftColChanged(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)

        If Me.grdGT.LeftColIndex <> 1 Then
            Me.grdGT.LeftColIndex = 1
        End If

    End Sub

    Private lStartRow As Integer

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub

    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

        ' Keys.D0 (48) to Keys.Z (90) spans the digit and letter keys.
        If e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.Z Then

            ' Any digit or letter key drills down on the current row; DrillDown returns at once
            ' for the header row.
            Me.DrillDown(Me.grd.CurrentCell.RowIndex)

        End If

    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer)

        ' Row 0 is the header row.
        If rowIndex = 0 Then
            Exit Sub
        End If

    End Sub


    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

        ' A double-click on the header passes row 0, which DrillDown ignores.
        DrillDown(e.RowIndex)

    End Sub


    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport

        ' SetParam() calls UpdateReport, which re-fetches the data with the current Options and
        ' rewrites the rows and title.
        Me.SetParam()

    End Sub

    Private Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize

        ' The dialog edits a ParamSerialNumberDetail: it gets the history's item, serial number, narration and godown ticks, which take its choices back on OK.
        Dim history As ParamSerialNumberHistory = CType(Me.Options, ParamSerialNumberHistory)
        ' A Nothing serial number reaches the dialog as a string rather than Nothing.
        Dim detail As New ParamSerialNumberDetail With {.StockItemID = history.StockItemID, .SerialNumber = If(history.SerialNumber, ""), .ShowNarration = history.ShowNarration, .ShowGodownColumn = history.ShowGodownColumn}
        Dim customDialog As DlgCRSerialNumberDetails
        customDialog = New DlgCRSerialNumberDetails(detail, Me.GetWindowID)

        '' Show the Customize Dialog 
        If customDialog.ShowDialog(Me) = DialogResult.OK Then
            ' Runs before the copy-back below, so the four fields are read from detail after the
            ' dialog has had its chance to update it.
            customDialog.UpdateReportParameters()
            history.StockItemID = detail.StockItemID
            history.SerialNumber = detail.SerialNumber
            history.ShowNarration = detail.ShowNarration
            history.ShowGodownColumn = detail.ShowGodownColumn
            ' Redraws the report with the copied values, including the title, which shows the new
            ' serial number.
            Me.RefreshReport(Me)
        End If

    End Sub


    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' This key is handed to the Customize dialog as its window id.
        Return Me.WindowKey
    End Function

    ''' <summary>The report's rows, built by its data source from the report's options.</summary>
    Private Function GetData() As Object
        ' A fresh source is created on each call and given the form's current Options, so the rows
        ' match whatever Options holds at that moment.
        Dim source As New SerialNumberHistoryData
        source.Options = Me.Options
        Return source.GetData()
    End Function

    Private Sub FillData()

        ' GetData returns Object; CType throws InvalidCastException if the source returns anything
        ' other than VoucherData.
        data = CType(Me.GetData(), Collection.SerialNumberDetails.VoucherData)

    End Sub

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' fileName is not used; this overload only redraws the report.
        Me.UpdateReport()
    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object)

        ' Options is assigned before FillData, so the data reflects the new options.
        Me.Options = Options
        Me.FillData()
        ' Rewrites the grid through UpdateReport with the data for the new Options.
        Me.SetParam()

    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

        Me.CheckSize()

    End Sub


    ''' <summary>The vouchers of the serial number, a row each: date, party, voucher, godown, batch, rate, amount.</summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

        ' Fetches again so the grid always reflects the current Options, not the data loaded at
        ' Load.
        Me.FillData()
        ' One grid row per voucher row below header row 0; for example, 3 vouchers give rows 1 to
        ' 3, and an empty list gives RowCount 0 and skips the loop.
        Me.grd.RowCount = data.VoucherRows.Count
        For r As Integer = 1 To data.VoucherRows.Count
            ' The list is zero-based while data rows start at 1, hence r - 1.
            Dim row As Collection.SerialNumberDetails.VoucherRow = CType(data.VoucherRows(r - 1), Collection.SerialNumberDetails.VoucherRow)
            ' Day without a leading zero, abbreviated month name in the current culture, and a
            ' four-digit year.
            Me.grd(r, ECOL.VchrDate).Text = row.VoucherDate.ToString("d-MMM-yyyy")
            Me.grd(r, ECOL.PartyName).Text = row.PartyName
            Me.grd(r, ECOL.VoucherType).Text = row.VoucherType
            Me.grd(r, ECOL.VoucherNumber).Text = row.VoucherNo
            Me.grd(r, ECOL.GodownName).Text = row.GodownName
            Me.grd(r, ECOL.BatchName).Text = row.BatchName
            ' Two fixed decimals and no group separator, so 1234.5 shows as 1234.50; Amount uses
            ' the same format.
            Me.grd(r, ECOL.Rate).Text = row.Rate.ToString("0.00")
            Me.grd(r, ECOL.Amount).Text = row.Amount.ToString("0.00")
        Next
        ' The title is set after the rows so it reflects the serial number these rows belong to.
        Me.Text = Me.GetReportTitle()

    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        ' The & operator treats a Nothing serial number as an empty string, so the title still
        ' builds.
        Return "Serial Number History: " & CType(Me.Options, ParamSerialNumberHistory).SerialNumber
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange

        ' This report covers one serial number rather than a period, so it supplies no date range.
        Return ""

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        ' Every entry is False, so no column is marked for merging.
        Return New Boolean() {False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
    End Function

    Public Function GetGrids() As GridControl() Implements IReportForm.GetGrids
        ' Only the detail grid is returned; grdGT is not part of this list.
        Return New GridControl() {Me.grd}
    End Function

    Private Sub frmSerialNumberHistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Protected Overrides Function GetXML() As String

        ' The form supplies no XML for this report.
        Return Nothing

    End Function

End Class
