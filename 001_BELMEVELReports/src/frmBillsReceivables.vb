' Shows the pending bills of the chosen ledger or group, one block per ledger, in grid grd, with
' the grand total in the separate one-row grid grdGT. SetParam stores the options and copies some
' of them into shared globals (cost centre, ledger XML, currency, transaction filter); it has to
' run before UpdateReport, because building the columns reads DisplayOptions. UpdateReport calls
' Customize, which clears grd, rebuilds the captions and then fills the rows through PutData.
' PutData hands a running row number ByRef to FillVoucherDetails and PutSubTotal, and each of them
' adds its own row. The two grids scroll sideways together through their LeftColChanged handlers.
Option Strict Off
Option Explicit On
Imports Syncfusion.Windows.Forms.Grid
#Region "Imports section"
Imports BELMEVEL.Transaction
Imports BELMEVEL.SmartList
#End Region

<Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.Report)> _
Partial Public Class frmBillsReceivables
    Inherits BaseReports
    Implements IReportForm, IWindowID

    ''' <summary>
    ''' Set only by SetParam. MakeColumn, PutData, the title, the date range, the letter and GetXML
    ''' all read it.
    ''' </summary>
    Private DisplayOptions As ParamBillsReceivables

#Region "Class Declaration "
    Public Enum EInterest
        Equal_Days_Month
        Equal_Days_Year
        Calendar_Month
        Calendar_Year
    End Enum

    Public Enum EDateType
        Effective_Date
        Applicability_Date
        Specified_Date
        Bill_Date
    End Enum

    ''' <summary>
    ''' Grid column numbers start at 3 because MakeColumn hides columns 1 and 2. Row 0 holds the
    ''' currency format, row 1 holds the captions, and data rows start at 2.
    ''' </summary>
    Private Enum ECOL
        ID = 3
        Date_Renamed = 4
        Ref_no = 5
        Vch_Name = 6
        Vch_No = 7
        Total_Days = 8
        Vch_Amount = 9
        Vch_Nature = 10
    End Enum
#End Region

#Region "Variable Declaration"
    Dim agingTotal As ArrayList
    Dim rsFinalAmount As ADODB.Recordset
    Dim rsPendingAmount As ADODB.Recordset
    Dim rsPostDatedAmount As ADODB.Recordset
    Dim rsOpeningAmount As ADODB.Recordset
    Dim rsVchDetail As ADODB.Recordset
    Dim rsForex As ADODB.Recordset

    Dim iStartCol As Integer

    Dim dStartrow As Integer
    Dim iTotalCol As Integer
    Dim sID As String
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Public Methods"

    Private Sub FormValidation()
    End Sub

    ''' <summary>
    ''' The grid is always cleared and given captions first, so the data calls write below a fresh
    ''' header.
    ''' </summary>
    Private Sub Customize()
        ShowGrid()
        If Not DisplayOptions Is Nothing Then
            GetAgingData()
            PutData()
        End If

    End Sub

    ''' <summary>Clears the grid and makes its columns and captions.</summary>
    Private Sub ShowGrid()
        ' Dropping every row keeps the previous run's lines from surviving a rebuild.
        grd.RowCount = 0
        MakeColumn()
    End Sub

    Private Sub MakeColumn()

        'This line added in order to display Symbol of currency in Billwise Outstanding,Billwise ageing etc.
        Dim CurrencyFormat As String = GetCurrencyFormat(CInt(Me.DisplayOptions.DefCurrency))
        With Me.grd
            .LeftColVisible = 2 'Here 2 because 1st and Secnd rows are occupied with the static bokes and total part.
            .ColCount = 10
            ' Two rows, 0 and 1, hold the format and the captions. Every writer increments the row
            ' before it writes, so data begins at row 2.
            .RowCount = 2

            .Cols(2).Width = 2
            .Cols(2).Hidden = True

            .RowHeadersVisible = True
            .Cols(2).Hidden = True
            .Cols(1).Hidden = True

            .Item(1, ECOL.Date_Renamed) = mlstrDate
            .ColWidth(ECOL.Date_Renamed) = 70
            ' Date cells use gDateFormat, the same format FillVoucherDetails uses to write bill
            ' dates as text.
            .CellModels("DateTimeCellModel").Pattern = gDateFormat

            .Item(1, ECOL.Ref_no) = mlstrRefNo
            .ColWidth(ECOL.Ref_no) = 70

            .Item(1, ECOL.Vch_Name) = mlstrVchType
            .ColWidth(ECOL.Vch_Name) = 115

            .Item(1, ECOL.Vch_No) = mlstrVchNumber
            .ColWidth(ECOL.Vch_No) = 55

            .Item(1, ECOL.Total_Days) = mlstrTotalDays
            .ColWidth(ECOL.Total_Days) = 40
            .Cols(ECOL.Total_Days).TextAlign = Syncfusion.Windows.Forms.Grid.GridTextAlign.Center
            .Item(0, ECOL.Vch_Amount) = CurrencyFormat
            .Item(1, ECOL.Vch_Amount) = "Amount in " & gCurrencyShortName
            .ColWidth(ECOL.Vch_Amount) = 105
            .Rows(0).ReadOnly = True

            .Item(1, ECOL.Vch_Nature) = mlstrNature
            .ColWidth(ECOL.Vch_Nature) = 70

            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Walks every row and looks for an ADODB recordset in the Tag of column 2. RNo 4 or 14 turns
    ''' the row blue and 7 turns it red. Other RNo values, and rows without such a tag, keep their
    ''' colour.
    ''' </summary>
    Private Sub PutColorLine()
        Dim row As Long

        With Me.grd
            For row = 1 To .RowCount
                If TypeOf (.Item(row, 2).Tag) Is ADODB.Recordset Then
                    Select Case ConvertStringRecordSet(.Item(row, 2).Tag).Fields("RNo").Value
                        Case 4, 14
                            .Rows(row).StyleInfo.TextColor = Color.Blue

                        Case 7
                            .Rows(row).StyleInfo.TextColor = Color.Red

                    End Select
                End If
            Next

        End With

    End Sub

    Private Sub x()
    End Sub

    Private Sub FillInterestData(ByVal dParentrow As Integer, ByVal dtOpeningDate As Date, ByVal sRefName As String, ByVal cOpeningAmount As Decimal, ByVal cPendingAmount As Decimal, ByVal cInterest As Decimal)


    End Sub

    Private Sub FillInterestDetails(ByRef dataRow As Integer, ByVal cPrevAmount As Decimal, ByVal dRate As Double, _
        ByVal dtTempStartDate As DateTime, ByVal dtTempEndDate As DateTime, _
        ByVal lTotalDays As Integer, ByVal cInterest As Decimal)

    End Sub


#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Lists the pending bills of the options' ledger or group (GroupOutstandingNew) under the
    ''' captions: each ledger's name, then its bills (date, reference, days since, amount, Dr or
    ''' Cr) and its sub-total; the grand total goes to the totals grid.
    ''' </summary>
    Private Sub PutData()
        ' GetData returns a general object, and CType fails at run time unless it is an
        ' OutStandingRow.
        Dim data As Collection.OutStanding.OutStandingRow = CType(New GroupOutstandingNew With {.Options = DisplayOptions}.GetData(), Collection.OutStanding.OutStandingRow)
        ' Starts on the caption row; the first ledger name lands on row 2 because of the increment
        ' below.
        Dim datarow As Integer = 1
        ' GroupBy keeps the order in which ledger names first appear and gathers all of a ledger's
        ' bills even when they are not adjacent. Input A, B, A gives a block for A with two bills,
        ' then a block for B.
        For Each ledger As IGrouping(Of String, Collection.OutStanding.VoucherRow) In data.VoucherRowDetail.Cast(Of Collection.OutStanding.VoucherRow)().GroupBy(Function(v) v.LedgerName)
            datarow += 1
            grd.RowCount = datarow
            ' The ledger's name heads its block and sits in the date column.
            grd(datarow, ECOL.Date_Renamed).Text = ledger.Key
            For Each v As Collection.OutStanding.VoucherRow In ledger
                FillVoucherDetails(datarow, v)
            Next
            ' The sub-total is the sum of the group's Pending values. Bills of 500 and -200 give
            ' 300, shown as Dr.
            PutSubTotal(datarow, New Collection.OutStanding.OutStandingRow With {.SubPending = ledger.Sum(Function(v) v.Pending)})
        Next
        ' The grand total comes from the data's own PendingTotal, not from adding up the
        ' sub-totals written above.
        PutGrandTotal(data)
    End Sub

    ''' <summary>
    ''' Adds exactly one row and grows RowCount to match. A bill with VoucherID 0 gets only its
    ''' reference, amount and Dr/Cr, with no ID, date or day count.
    ''' </summary>
    Private Sub FillVoucherDetails(ByRef datarow As Integer, ByRef VchRow As Collection.OutStanding.VoucherRow, Optional ByVal bShowZeroAmountVoucher As Boolean = False)
        datarow += 1
        grd.RowCount = datarow
        If VchRow.VoucherID <> 0 Then
            grd(datarow, ECOL.ID).Text = VchRow.VoucherID.ToString()
            grd(datarow, ECOL.Date_Renamed).Text = VchRow.BillDate.ToString(gDateFormat)
            grd(datarow, ECOL.Total_Days).Text = VchRow.TotalDays.ToString()
        End If
        grd(datarow, ECOL.Ref_no).Text = VchRow.RefernceNo
        ' The amount is written unsigned and the sign moves to the nature column. Pending -150
        ' shows as 150 Cr, and 0 shows as Dr.
        grd.Float(datarow, ECOL.Vch_Amount) = Math.Abs(VchRow.Pending)
        grd(datarow, ECOL.Vch_Nature).Text = If(VchRow.Pending >= 0, "Dr", "Cr")
    End Sub


    Private Sub PutOnAccountDetail(ByRef datarow As Integer, ByVal OSRow As Collection.OutStanding.OutStandingRow)

    End Sub

    ''' <summary>
    ''' Follows the same sign rule as the bill rows, one row below the group's last bill.
    ''' </summary>
    Private Sub PutSubTotal(ByRef datarow As Integer, ByVal osrow As Collection.OutStanding.OutStandingRow)
        datarow += 1
        grd.RowCount = datarow
        grd(datarow, ECOL.Vch_No).Text = "Sub Total"
        grd.Float(datarow, ECOL.Vch_Amount) = Math.Abs(osrow.SubPending)
        grd(datarow, ECOL.Vch_Nature).Text = If(osrow.SubPending >= 0, "Dr", "Cr")
    End Sub

    Private Sub PutGrandTotal(ByVal OSRow As Collection.OutStanding.OutStandingRow)
        ' grdGT gets as many columns as grd so that the shared LeftColIndex lines the total up
        ' under the amount column.
        grdGT.ColCount = grd.ColCount
        grdGT.RowCount = 1
        grdGT(0, ECOL.Vch_No).Text = "Grand Total"
        grdGT.Float(0, ECOL.Vch_Amount) = Math.Abs(OSRow.PendingTotal)
        grdGT(0, ECOL.Vch_Nature).Text = If(OSRow.PendingTotal >= 0, "Dr", "Cr")
    End Sub

    Private Sub FillAgeCol(ByRef datarow As Integer, ByVal dtVchDate As Date, ByVal cAmount As Decimal, _
    ByVal totalDays As Integer)

    End Sub

    Private Sub GetAgingData()

    End Sub

    Private Function GetGroupOrLedgerName() As String
        ' An empty ledger id gives an empty name without a query. CInt turns the id into a number
        ' before it is joined into the SQL text, and a non-numeric id throws there.
        If Me.DisplayOptions.sLedgerId = "" Then Return ""
        gRsetLedger.Open("Select Name from mstLedger where LedId=" & CInt(Me.DisplayOptions.sLedgerId), gMainConn)
        Dim sName As String = gRsetLedger.Fields("Name").Value
        gRsetLedger.Close()
        Return sName
    End Function

    Private Function ConvertDate(ByVal dateToConvert As Date) As Date
        ConvertDate = dateToConvert

    End Function
#End Region

#Region "Events"
    Private Sub frmBillsReceivables_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.grd.Show()
    End Sub

    Private Sub frmBillsReceivables_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub


    Private Sub grdGT_LeftColChanged(ByVal sender As System.Object, ByVal e As GridRowColIndexChangedEventArgs)
        Me.grd.LeftColIndex = Me.grdGT.LeftColIndex
    End Sub
#End Region

#Region "Report Form Interface Implementation"
    Public Sub RefreshReport(ByVal sender As System.Object)
        ' Only raises the Change flag; the rows are rebuilt by UpdateReport.
        Change = True

    End Sub

    ''' <summary>Opens the options dialog (DlgCRBillsReceivables, with the date the bills are drawn up to); OK rebuilds the report.</summary>
    Private Sub IReportForm_ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

    Public Sub CallLedgerInterestWithoutBillwise()
        Dim RsTemp As ADODB.Recordset
        Dim stLedgerId As String

    End Sub

    'This procedure will check for spcific ledger is billwise on or off
    'If Billwise off returs true else false
    Public Function TestForBillwiseOn(ByVal LedgerId As Integer) As Boolean
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT BillWise From mstLedger Where LedId =" & LedgerId _
                , gMainConn _
                , ADODB.CursorTypeEnum.adOpenStatic)

        If rs.Fields("BillWise").Value = False Then
            rs.Close()
            rs = Nothing
            TestForBillwiseOn = True
        Else
            rs.Close()
            rs = Nothing
            TestForBillwiseOn = False
        End If

    End Function

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Me.DisplayOptions.strWindowID
    End Function

    ''' <summary>The outstanding letter of the options' ledger.</summary>
    Protected Overrides Sub CreateLetter()
        GenerateOutstandingLetter(DisplayOptions)
    End Sub

#End Region

#Region "ReportForm Interface Implementation"
    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' The defaults are the debtors group in bills-receivable mode, from 1 January of the
        ' current year up to today.
        SetParam(New ParamBillsReceivables With {.GroupName = SQL.Group.DEBTORS, .IsBillsReceivables = True, .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .strWindowID = "Bills_Receivable"})
    End Sub

    ''' <summary>
    ''' Options must be a ParamBillsReceivables or the CType throws. The globals set below are
    ''' shared, so the most recent SetParam decides their values.
    ''' </summary>
    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        Change = True
        Me.DisplayOptions = CType(Options, ParamBillsReceivables)
        Me.DisplayOptions.strHorReportName = mstrCreditNoteOS
        'BELMEVEL-2027:Ref No should be diaplayed for External Refrencd and New Refrence.
        'We are filtering grid to display Ref No only for External Refrencd and New Refrence.
        FilteredColumns.Add(ECOL.Ref_no, FilterCondition.IsEqualTo, "1,4")
        '! Added to retrieve Cost Center data in Report Customization
        gDefCostCenter = Me.DisplayOptions.strCostCenterID
        strLedgerXml = DisplayOptions.strLedgerXML
        gDefCurrency = Me.DisplayOptions.DefCurrency
        strTransFilterXml = DisplayOptions.strTransFilterXml

    End Sub

    Private Sub frmBillsReceivables_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
    End Sub

#End Region

#Region "Overrides Methods"
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub

    ''' <summary>
    ''' Customize builds the grid and rows, and FormValidation follows.
    ''' </summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

        Customize()

        FormValidation()

    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Me.DisplayOptions.strHorReportName
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        ' When the from and to dates match, the range reads "As On" with that date, otherwise
        ' "From : a To : b". IIf builds both strings before it chooses.
        Return IIf(Me.DisplayOptions.strHorFromDate = Me.DisplayOptions.strHorToDate, "As On " & Me.DisplayOptions.strHorFromDate, "From : " & Me.DisplayOptions.strHorFromDate & " To : " & _
              Me.DisplayOptions.strHorToDate)
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
		Return Nothing
    End Function

    Public Function GetGrids() As GridControl() Implements IReportForm.GetGrids
        ' The main grid comes first and the totals grid second.
        Return New GridControl() {grd, grdGT}
    End Function
#End Region

#Region "Mapping Interface to methods"

	Private Sub grd_LeftColChanged(ByVal sender As System.Object, ByVal e As GridRowColIndexChangedEventArgs) Handles grd.LeftColChanged
		grdGT.LeftColIndex = grd.LeftColIndex
	End Sub
	
#End Region

#Region "Implement Double click on the grid"

    Private Sub DrillDown(ByVal rowIndex As Integer)

    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
        DrillDown(e.RowIndex)
    End Sub
#End Region

    Protected Overrides Function GetXML() As String
        Return DisplayOptions.ToString()

    End Function
End Class
