' Shows serial numbers with their vouchers in a grid, one row per VoucherRow, and also holds both
' option classes and the history data source. Load ensures options exist and fetches the rows
' through SerialNumberDetailData, but the grid rows are written only by UpdateReport, which
' SetParam and RefreshReport reach. A double-click, or a letter or digit key, on a row opens
' frmSerialNumberHistory for that row. ShowCustomize hands the form's own options object to
' DlgCRSerialNumberDetails. SerialNumberHistoryData reuses the same query, choosing a serial
' number first when none is set.
Imports Microsoft.VisualBasic.Compatibility
Imports Syncfusion.Windows.Forms.Grid
Imports CustomControls
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.DAL

<Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.SerialNumberDetails)> _
Public Class frmSerialNumberDetails
    Inherits BELMEVEL.Reports.BaseReports
    Implements IReportForm
    Implements BELMEVEL.IWindowID

    Private DisplayOptions As ParamSerialNumberDetail
    ''' <summary>
    ''' Holds the rows of the last fetch, replaced by each FillData call.
    ''' </summary>
    Private data As BELMEVEL.Reports.Collection.SerialNumberDetails.VoucherData

    Private PreviousSerialNumber As String
    Private SerialNumberFlag As Boolean

    Private PreviousItemName As String
    Private ItemNameFlag As String

    Private startRow As Integer

    ''' <summary>
    ''' Grid column numbers: row 0 holds the captions, so data rows start at 1, and Amount is the
    ''' last column, so ColCount = ECOL.Amount gives 12 columns.
    ''' </summary>
    Private Enum ECOL
        ItemName = 1
        SerialNo = 2
        VchrDate = 3
        PartyName = 4
        Address = 5
        VoucherType = 6
        VoucherNumber = 7
        WarrantyStatus = 8
        WarrantyExpirationDate = 9
        WarrantyPeriod = 10
        Rate = 11
        Amount = 12
    End Enum

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Customize()

        ' For a fresh form, StockItemID Integer.MinValue means all items, since the query only
        ' filters when it is above 0, and the unset SerialNumber becomes '', meaning all.
        If Me.Options Is Nothing Then Me.Options = New ParamSerialNumberDetail With {.StockItemID = Integer.MinValue}
        Me.DisplayOptions = CType(Me.Options, ParamSerialNumberDetail)

    End Sub

    Private Sub InitialiseGrdDet()

        Me.grd.ColCount = ECOL.Amount
        Me.grd.GetGridCell(0, ECOL.ItemName).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_ITEM, True)
        Me.grd.GetGridCell(0, ECOL.SerialNo).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_SERIAL_NUMBER, True)
        Me.grd.GetGridCell(0, ECOL.VchrDate).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_HDR_DATE, True)
        Me.grd.GetGridCell(0, ECOL.PartyName).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_ACCOUNT, True)
        Me.grd.GetGridCell(0, ECOL.Address).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_ADDRESS, True)
        Me.grd.GetGridCell(0, ECOL.VoucherType).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_VOUCHER_TYPE, True)
        Me.grd.GetGridCell(0, ECOL.VoucherNumber).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_VOUCHER_NUMBER, True)
        Me.grd.GetGridCell(0, ECOL.WarrantyStatus).Text = GetLocaleString(eMsg.MSG_WARRANTY_STATUS, True)
        Me.grd.GetGridCell(0, ECOL.WarrantyExpirationDate).Text = GetLocaleString(eMsg.MSG_WARRANTY_EXPIRATION_DATE, True)
        Me.grd.GetGridCell(0, ECOL.WarrantyPeriod).Text = GetLocaleString(eMsg.MSG_WARRANTY_PERIOD, True)
        Me.grd.GetGridCell(0, ECOL.Rate).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_HDR_RATE, True)
        Me.grd.GetGridCell(0, ECOL.Amount).Text = GridTextMessageProvider.GetLocaleString(eMsg.MSG_HDR_AMOUNT, True)

    End Sub

    Private Sub frmSerialNumberDetails_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.grd.BorderStyle = BorderStyle.None
        ApplyGridSettings(Me.grd)
        Me.InitialiseGrdDet()
        ' Customize must run before FillData, because GetData passes Me.Options to the data
        ' source, whose query reads its fields.
        Me.Customize()
        Me.FillData()
        Me.CheckSize()
        ' Rate and Amount get the amount cell type after the grid has been sized.
        Me.grd.Appearance(GridRangeInfo.Col(ECOL.Amount)).CellType = "AmtCalcTextBox"
        Me.grd.Appearance(GridRangeInfo.Col(ECOL.Rate)).CellType = "AmtCalcTextBox"

    End Sub


    Private Sub frmSerialNumberDetails_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        Me.CheckSize()

    End Sub


    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

        ' Key codes from D0 to Z cover the digit and letter keys.
        If ((e.KeyCode >= Keys.D0) And (e.KeyCode <= Keys.Z)) Then

            Me.DrillDown(Me.grd.CurrentCell.RowIndex)

        End If

    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer)


        ' Row 0 is the caption row, so it opens nothing.
        If (rowIndex <> 0) Then
            ' UpdateReport stores each row's serial number in this Tag.
            Dim strSerialNumber As String = CStr(Me.grd.Item(rowIndex, ECOL.SerialNo).Tag)
            Dim intItemID As Integer = CInt(Me.grd.Item(rowIndex, ECOL.ItemName).Tag)

            Dim serialHistory As frmSerialNumberHistory
            serialHistory = New frmSerialNumberHistory


            ' DirectCast requires the new form's Options to already be a ParamSerialNumberHistory;
            ' its fields are then filled in place.
            With DirectCast(serialHistory.Options, ParamSerialNumberHistory)
                .SerialNumber = strSerialNumber
                .StockItemID = intItemID
            End With

            ' The report is refreshed before the form is shown, so it opens with its rows.
            serialHistory.RefreshReport(serialHistory)
            ShowForm(serialHistory)


        End If

    End Sub


    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

        DrillDown(e.RowIndex)

    End Sub


    ''' <summary>
    ''' This goes through SetParam, which updates the report only when Options is set.
    ''' </summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport

        Me.SetParam()

    End Sub

    Private Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize

        Dim customDialog As DlgCRSerialNumberDetails
        ' The dialog gets this form's own options object, so edits made there change Me.Options
        ' directly.
        customDialog = New DlgCRSerialNumberDetails(CType(Me.Options, ParamSerialNumberDetail), Me.GetWindowID, True, True, True, eTab, iUserTabIndex, selectControl)
        ShowCustomizeDialog(Me, customDialog)

    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return Me.WindowKey
    End Function

    ''' <summary>The report's rows, built by its data source from the report's options.</summary>
    Private Function GetData() As Object
        ' A new data source is made for each call and given the form's current options.
        Dim source As New SerialNumberDetailData
        source.Options = Me.Options
        Return source.GetData()
    End Function

    Private Sub FillData()

        data = CType(Me.GetData(), Collection.SerialNumberDetails.VoucherData)

    End Sub


    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

        If (Not Me.Options Is Nothing) Then
            Me.UpdateReport()
        End If

    End Sub


    ''' <summary>
    ''' The new options are stored and SetParam then rebuilds the report through UpdateReport, which
    ''' fetches again.
    ''' </summary>
    Public Overloads Sub SetParam(ByVal Options As Object)

        Me.FillData()
        Me.Options = Options
        Me.SetParam()

    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
        Me.CheckSize()
    End Sub

    ''' <summary>The serial numbers of the options, a row each: item, serial number, voucher, party, rate, amount.</summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

        Me.FillData()
        ' Grid row r shows VoucherRows(r - 1); with no rows, only the caption row remains.
        Me.grd.RowCount = data.VoucherRows.Count
        For r As Integer = 1 To data.VoucherRows.Count
            Dim row As Collection.SerialNumberDetails.VoucherRow = CType(data.VoucherRows(r - 1), Collection.SerialNumberDetails.VoucherRow)
            Me.grd(r, ECOL.ItemName).Text = row.ItemName
            Me.grd(r, ECOL.SerialNo).Text = row.SerialNumber
            ' The Tag keeps the serial number for DrillDown.
            Me.grd(r, ECOL.SerialNo).Tag = row.SerialNumber
            ' The date shows the day without a leading zero, the short month name and a four-digit
            ' year.
            Me.grd(r, ECOL.VchrDate).Text = row.VoucherDate.ToString("d-MMM-yyyy")
            Me.grd(r, ECOL.PartyName).Text = row.PartyName
            Me.grd(r, ECOL.VoucherType).Text = row.VoucherType
            Me.grd(r, ECOL.VoucherNumber).Text = row.VoucherNo
            Me.grd(r, ECOL.Rate).Text = row.Rate.ToString("0.00")
            ' Amount is one unit's share of the line, because SerialNumberDetailData divides the
            ' line amount by its quantity; for example, 300 over 3 units shows "100.00".
            Me.grd(r, ECOL.Amount).Text = row.Amount.ToString("0.00")
        Next

    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return BaseReportsInfo.SERIAL_NUMBER_DETAILS
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange

        ' The report has no date range.
        Return Nothing

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        ' There is one False for each of the 12 columns, so no column is merged.
        Return New Boolean() {False, False, False, False, False, False, False, False, False, False, False, False}
    End Function

    Public Function GetGrids() As GridControl() Implements IReportForm.GetGrids
        Return New GridControl() {Me.grd}
    End Function

    Private Sub frmSerialNumberDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Protected Overrides Function GetXML() As String

        Return Nothing

    End Function

End Class

''' <summary>
''' Options for the details report: StockItemID 0 or less means all items, and SerialNumber Nothing
''' or empty means all serial numbers; the dialog sets the show flags.
''' </summary>
<Serializable()> _
Public Class ParamSerialNumberDetail
    Inherits ReportOptionsBase

    Private mStockItemID As Integer
    Private mSerialNumber As String
    Private mShowAddressColumn As Boolean
    Private mShowNarration As Boolean
    Private mShowGodownColumn As Boolean
    Private mShowWarrantyDetails As Boolean
    Private mAllSerialNumbers As Boolean

    Public Property ShowWarrantyDetails() As Boolean
        Get
            Return mShowWarrantyDetails
        End Get
        Set(ByVal Value As Boolean)
            mShowWarrantyDetails = Value
        End Set
    End Property
    Public Property ShowGodownColumn() As Boolean
        Get
            Return mShowGodownColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowGodownColumn = Value
        End Set
    End Property
    Public Property StockItemID() As Integer
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

    Public ReadOnly Property AllSerialNumbers() As Boolean
        Get
            Return mAllSerialNumbers
        End Get
    End Property

    Public Property SerialNumber() As String
        Get
            Return mSerialNumber
        End Get
        Set(ByVal Value As String)
            mSerialNumber = Value
        End Set
    End Property

    Public Property ShowAddressColumn() As Boolean
        Get
            Return mShowAddressColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowAddressColumn = Value
        End Set
    End Property

    Public Property ShowNarration() As Boolean
        Get
            Return mShowNarration
        End Get
        Set(ByVal Value As Boolean)
            mShowNarration = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Overrides Sub Reset()

    End Sub

End Class

#Region "Serial Number History"

''' <summary>
''' Serves as the data source for frmSerialNumberHistory, built on
''' SerialNumberDetailData.SerialNumberRows.
''' </summary>
<Serializable()> _
Public Class SerialNumberHistoryData
    Implements IReportData

    Private DisplayOptions As ParamSerialNumberHistory

    Public Function GetData() As Object Implements IReportData.GetData

        Return Me.PutSerialNumberData()

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get

        Set(ByVal Value As Object)
            Me.DisplayOptions = CType(Value, ParamSerialNumberHistory)
        End Set

    End Property

    ''' <summary>The vouchers of the options' serial number (the first in the books when none is set, as from the gallery) of the options' stock item.</summary>
    Private Function PutSerialNumberData() As Collection.SerialNumberDetails.VoucherData

        ' With no serial number given, every serial number of the item is fetched, and the first
        ' row's serial number (ordered by item name, then serial name) is written back into the
        ' options; with no rows at all, it stays empty and the second query returns the same empty
        ' set.
        If String.IsNullOrEmpty(DisplayOptions.SerialNumber) Then
            Dim all As Collection.SerialNumberDetails.VoucherData = SerialNumberDetailData.SerialNumberRows(DisplayOptions.StockItemID, "")
            If all.VoucherRows.Count > 0 Then DisplayOptions.SerialNumber = CType(all.VoucherRows(0), Collection.SerialNumberDetails.VoucherRow).SerialNumber
        End If

        ' When SerialNumber is still empty or Nothing, the query treats it as all serial numbers.
        Return SerialNumberDetailData.SerialNumberRows(DisplayOptions.StockItemID, DisplayOptions.SerialNumber)

    End Function


End Class

''' <summary>
''' Options for the history report; DrillDown fills SerialNumber and StockItemID before refreshing.
''' </summary>
<Serializable()> _
Public Class ParamSerialNumberHistory
    Inherits ReportOptionsBase

    Private mStockItemID As Integer

    Private mSerialNumber As String
    Private mShowAddressColumn As Boolean
    Private mShowNarration As Boolean
    Private mShowGodownColumn As Boolean

    Public Property ShowGodownColumn() As Boolean
        Get
            Return mShowGodownColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowGodownColumn = Value
        End Set
    End Property
    Public Property StockItemID() As Integer
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return mSerialNumber
        End Get
        Set(ByVal Value As String)
            mSerialNumber = Value
        End Set
    End Property

    Public Property ShowAddressColumn() As Boolean
        Get
            Return mShowAddressColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowAddressColumn = Value
        End Set
    End Property

    Public Property ShowNarration() As Boolean
        Get
            Return mShowNarration
        End Get
        Set(ByVal Value As Boolean)
            mShowNarration = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Overrides Sub Reset()

    End Sub

End Class

#End Region
