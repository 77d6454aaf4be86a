' Shows the voucher register: one grid row per period with counts of all vouchers and of cancelled
' ones, followed by a grand total. SetParam supplies default options when none were set, imports
' the grid layout, fills the grid through UpdateReport, redraws it through RefreshReport and sets
' the title. A double-click or Enter on a row drills down. It reads the nearest group header to
' pick a transaction tab, finds the voucher through the MonthlyVoucherRegister rows and opens it
' with MN.CallTransaction.
Imports BELMEVEL.Reports.Collection.MonthlyVoucherRegister
Imports BELMEVEL.DateUtils
Imports GridExtensions
Imports BELMEVEL
Imports ADODB
Imports BELMEVEL.Reports.CommonFuncs
Imports BELMEVEL.Transaction
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Pref

<ColorScheme(ENUM_COLORSCHEME.Reports)> _
<Serializable()> Public Class frmVoucherRegister
    Implements IReportForm
    Implements IWindowID

    Public DisplayOptions As ParamVoucherRegister

    ''' <summary>
    ''' Opened in the constructor. Each holds the single-row count of the temp-prefixed Voucher or
    ''' Cancelledvch table in a field named Value.
    ''' </summary>
    Private rsVchCount, rsCancelledCount As Recordset

    Private iStartCol As Integer
    Private dStartrow As Integer

#Region "Form Designer Part"

    Public Sub New()
        'This call is required by the Windows Form Designer.
        MyBase.New()
        InitializeComponent()

        ' ReplaceTag swaps the %t marker for GetTempPrefix. Both counts run at construction,
        ' before any options are set.
        rsVchCount = GetAdoConnection.Execute(ReplaceTag("Select Count(*) as Value From %tVoucher%", "%t", GetTempPrefix))
        rsCancelledCount = GetAdoConnection.Execute(ReplaceTag("Select Count(*) as Value From %tCancelledvch%", "%t", GetTempPrefix))
    End Sub

    Private Sub Customize()
    End Sub

    Private Sub MakeColumn()
    End Sub

    Private Sub PutColorLine()
    End Sub

    ''' <summary>
    ''' Returns an empty string when VchType is 0 or no row matches; otherwise returns the Name of
    ''' the first matching VchType row. VchType is concatenated into the SQL as a number.
    ''' </summary>
    Private Function GetVchName() As String
        Dim rsVchName As Recordset

        GetVchName = ""
        If DisplayOptions.VchType <> 0 Then
            rsVchName = GetAdoConnection.Execute(ReplaceTag("Select Name From %tVchType Where Type_ID = " & DisplayOptions.VchType & " Order by Type_ID", "%t", GetTempPrefix))
            ' RecordCount is used as a Boolean, so any non-zero value counts as found, including
            ' the -1 ADO reports when it cannot count.
            If rsVchName.RecordCount Then
                GetVchName = rsVchName.Fields("Name").Value
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds one cancelled-section SubRow per MonthlyRow, copying its Bold and ColorSet and
    ''' placing it at the MonthlyRow's Index + 1. Each cancelled voucher gets its own child row.
    ''' Every other voucher adds its number, blank text columns unless Simplify is set, and a zero
    ''' Total directly to that SubRow.
    ''' </summary>
    Private Sub FillData(ByVal MonthlyRow As Collection.MonthlyVoucherRegister.MainRow)
        Dim VchData1 As Collection.MonthlyVoucherRegister.SubRow
        Dim VchData2 As Collection.MonthlyVoucherRegister.SubRow
        Dim CancelData As Collection.MonthlyVoucherRegister.SubRow
        Dim dRate As Double
        Dim dValue As Double
        Dim NetAppRate As Double
        Dim ChalNum As String

        VchData2 = Collection.MonthlyVoucherRegister.Instance.AddCancelled
        VchData2.Bold = MonthlyRow.Bold
        VchData2.ColorSet = MonthlyRow.ColorSet
        VchData2.Index = MonthlyRow.Index + 1

        For Each VchData1 In MonthlyRow
            ' DirectCast raises InvalidCastException if an item of MonthlyRow is not a VoucherRow.
            If DirectCast(VchData1, Collection.MonthlyVoucherRegister.VoucherRow).Status = ENUM_STATUS.STATUS_CANCEL Then
                CancelData = VchData2.Add()
                If Not DisplayOptions.Simplify Then
                    CancelData.Add("GR No. & Date", "")
                End If
                CancelData.Add("Vch No.", VchData1("Vch No."))
            Else
                VchData2.Add("Vch No.", VchData1("Vch No."))
                If Not DisplayOptions.Simplify Then
                    VchData2.Add("Party's A/c Name", "")
                    VchData2.Add("Supplier's", "")
                    VchData2.Add("GR No. & Date", "")
                    VchData2.Add("Chln. No. & Date", "")
                    VchData2.Add("Excise No. & Date", "")
                End If

                VchData2.Add("Total", 0)
            End If
        Next
    End Sub

    Private Sub ShowGridXml()
        DebugStream(grd.GetItemXml())
    End Sub

    Private Sub frmVoucherRegister_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        grd.SetXmlGrid = ResourceManager.Instance.GetString("011.xml")
    End Sub

    Private Sub frmVoucherRegister_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Me.grd.ResizeToFit()
    End Sub

    Private Sub frmVoucherRegister_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        ' Enter runs the same drill-down as a double-click.
        If e.KeyCode = Keys.Enter Then
            DebugStream("AfterCalling DrillDown")
            DrillDown(grd.Row, grd.Col)
        End If
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
        Dim rownumber As String
        Dim index As Integer
        Dim TabIndex As eTabIndex

        rownumber = ""
        ' Walks upward from the clicked row to the nearest row at group level 0 and reads column 2
        ' as its label. If no such row exists, the label stays empty and the ledger tab is chosen.
        ' For example, a detail row under a "Fine:" header opens the Fine tab.
        For index = rowIndex To 0 Step -1
            If grd.Rows(index).GroupLevel = 0 Then
                rownumber = grd(index, 2).Text
                Exit For
            End If
        Next

        If rownumber = "Int.:" Then
            TabIndex = eTabIndex.TABINTEREST
        ElseIf rownumber = "Fine:" Then
            TabIndex = eTabIndex.TABFINE
        ElseIf rownumber = "Taxable:" Then
            TabIndex = eTabIndex.TABTAXABLE
        ElseIf rownumber = "Rebate:" Then
            TabIndex = eTabIndex.TABREBATE
        ElseIf rownumber = "MisAdd:" Then
            TabIndex = eTabIndex.TABMISCADDITION
        ElseIf rownumber = "MisLes:" Then
            TabIndex = eTabIndex.TABMISCLESS
        Else
            TabIndex = eTabIndex.TABLEDGER
        End If

        Dim MainRow As Collection.MonthlyVoucherRegister.MainRow
        Dim SubRow As Collection.MonthlyVoucherRegister.SubRow
        Dim dTrans As TransactionData

        ' Column 54 of the top visible row gives the MainRow's unique index in the Details group,
        ' and column 15 of the clicked row gives the SubRow's index. A miss on either beeps and
        ' returns. Int32.Parse raises an exception if the column 54 text is not an integer.
        If Not Collection.MonthlyVoucherRegister.Instance.Group("Details").GetRowFromUniqueIndex(Int32.Parse(grd(grd.TopIndex, 54).Text), MainRow) Then Beep() : Exit Sub
        If Not MainRow.GetRowFromUniqueIndex(CInt(grd(rowIndex, 15).Text), SubRow) Then Beep() : Exit Sub

        ' The voucher is reopened by the DataDateTime of the SubRow. Nothing opens if EditVoucher
        ' returns Nothing or VchType is -1.
        dTrans = TransactionData.EditVoucher(DirectCast(SubRow("DataDateTime").Value, DateTime))
        If dTrans Is Nothing Then Exit Sub
        If DisplayOptions.VchType = -1 Then Exit Sub
        Call MN.CallTransaction(dTrans.VchTypeID, dTrans, TabIndex)
        dTrans = Nothing
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
        DebugStream("AfterCalling DrillDown")
        DrillDown(grd.CurrentCell.RowIndex, grd.CurrentCell.ColIndex)
    End Sub

    ''' <summary>
    ''' Hides the grid while it is initialized, turns binding updates on and squares the groups,
    ''' then shows the grid again.
    ''' </summary>
    Public Sub RefreshReport(ByVal sender As Object)
        DebugStream("Voucher Register Report")
        grd.Visible = False
        grd.ForceInitialize()
        grd.SuppressUpdateBindings = False
        grd.SuppressUpdateBindings = False
        grd.GroupsSquared = True
        grd.Visible = True
    End Sub

    ''' <summary>Opens the options dialog (DlgCRVoucherRegister: period, periodicity, voucher type); OK rebuilds the register.</summary>
    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

#End Region

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return DisplayOptions.WindowID
    End Function

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' With no options yet, this passes a default set through the Object overload: from 1
        ' January of the current year to today, with a monthly period.
        If DisplayOptions Is Nothing Then SetParam(New ParamVoucherRegister With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .Period = ENUM_PERIOD.Monthly})
        ' The order matters: the layout is imported first, then UpdateReport fills the data,
        ' RefreshReport redraws, and the title is set last.
        grd.ImportLayout(fileName)
        grd.ActivateCurrentCellBehavior = GridCellActivateAction.DblClickOnCell

        Me.UpdateReport()
        Call RefreshReport(Me)
        Call SetReportTitle()
    End Sub

    ''' <summary>
    ''' The cast raises InvalidCastException for any type other than ParamVoucherRegister; the same
    ''' object is also stored in the base Options.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        'Set the value of the Param.
        DisplayOptions = DirectCast(Options, ParamVoucherRegister)
        MyBase.Options = Options
    End Sub

    Private Sub SetReportTitle()
        Text = GetReportTitle()
    End Sub

    Private Sub frmVoucherRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Public Sub ResizeToFit()
        ' Resizing is skipped while the grid is still NotInitialized.
        If Me.grd.Initializing <> GridExtensions.State.NotInitialized Then
            Me.grd.ResizeToFit()
        End If
    End Sub

    ''' <summary>The register (VoucherRegisterData): a row a day, week or month with the vouchers that stand and those cancelled, and the totals.</summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' The result of GetData is cast to MainRow, and its MonthlyFundFlowRows to
        ' MonthlyFundFlowRowCollection.
        Dim data As MainRow = CType(New VoucherRegisterData With {.DisplayOptions = DisplayOptions}.GetData(), MainRow)
        Dim rows As MonthlyFundFlowRowCollection = CType(data.MonthlyFundFlowRows, MonthlyFundFlowRowCollection)
        grd.ColCount = 3
        ' One header row plus one row per period. For example, 12 monthly rows give a RowCount of
        ' 13, with data in rows 1 to 12 and the grand total written to row 13.
        grd.RowCount = rows.Count + 1
        grd.Alpha(0, 1) = "Particulars"
        grd.Alpha(0, 2) = "Total Vouchers"
        grd.Alpha(0, 3) = "Cancelled"
        grd.ColWidth(1) = 220
        For i As Integer = 0 To rows.Count - 1
            grd.Alpha(i + 1, 1) = rows(i).Particulars
            grd.Float(i + 1, 2) = rows(i).TotalVouchers
            grd.Float(i + 1, 3) = rows(i).Cancelled
        Next
        grd.Alpha(rows.Count + 1, 1) = "Grand Total"
        ' The grand totals sum the same collection, so they match the column sums above them.
        grd.Float(rows.Count + 1, 2) = rows.Sum(Function(r) r.TotalVouchers)
        grd.Float(rows.Count + 1, 3) = rows.Sum(Function(r) r.Cancelled)
        SetReportTitle()
    End Sub

#Region "Dead code will not be used."

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        ' No suffix is added when the options are missing or VchType is 0; otherwise ": " and
        ' VchTypeName follow the fixed text.
        Return "Voucher Register" & If(DisplayOptions Is Nothing OrElse DisplayOptions.VchType = 0, "", ": " & DisplayOptions.VchTypeName)
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' Only grd is exposed to IReportForm callers.
        Return New GridControl() {Me.grd}
    End Function

#End Region

End Class
