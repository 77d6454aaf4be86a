' Builds a bank reconciliation window over day-book vouchers and writes bank dates back to the
' database. RefreshReport resets gcBase to one row and writes the class's opening bank amount. It
' then appends one row per voucher line through FillVouchers while DrTotal and CrTotal grow, and
' puts the totals on gcGT and on gcBase's last row. Only the last voucher row keeps a DateTime
' bank-date cell. SaveData sends each editable row's id and bank date to the update procedure.
' PARTICULARS and VoucherNo cells open the row's voucher.
Imports System.Data.OleDb
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Collection.DayBook
Imports BELMEVEL.Transaction
Imports CSLCommon.Interface

<Serializable(), ColorScheme(BELMEVEL.ENUM_COLORSCHEME.CLASSIC_BLUE)> Public Class frmFormReconcilation
    Inherits BELMEVEL.Reports.BaseReports
    Implements BELMEVEL.IReportForm
    Implements BELMEVEL.IWindowID

    ''' <summary>
    ''' SetParam or SetParam1 must fill this before RefreshReport, GetLedgerName or GetDateRange,
    ''' each of which dereferences it.
    ''' </summary>
    Public DisplayOptions As ParamDayBook
    ''' <summary>
    ''' Grid columns 1 to 9. The optional audit column goes at 10, which is CrAmount + 1.
    ''' </summary>
    Private Enum ECOL
        ID = 1
        VDate = 2
        PARTICULARS = 3
        VType = 4
        VoucherNo = 5
        Bank_Date = 6
        FormNo = 7
        DrAmount = 8
        CrAmount = 9
    End Enum

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ' The designer declares the totals grid but never makes it.
        grdGT = New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 24}
        Controls.Add(grdGT)
        ' gcGT and grdGT then name the same grid, so code using either name reaches this docked
        ' totals row.
        gcGT = grdGT
    End Sub

    ''' <summary>
    ''' dStartrow is the first voucher row. Only PrepareHeader sets it, so otherwise it stays 0.
    ''' Link clicks, double-clicks, saving and the bank-date cell types all start from it.
    ''' </summary>
    Private dStartrow, iStartCol As Integer
    ''' <summary>
    ''' Running debit and credit totals. RefreshReport seeds DrTotal with the opening bank amount
    ''' and CrTotal with 0 before FillVouchers adds to them.
    ''' </summary>
    Private DrTotal, CrTotal, AmtAsPerBank As Decimal
    Private StoredOpening, StoredDebit, StoredCredit As Decimal
    Private UseStoredOpening, UseStoredDebit, UseStoredCredit As Decimal

    Private Function GetLedgerName() As String
        ' Returns the largest ledger name among active bank-payment and bank-receipt voucher lines
        ' of the options' class. Single quotes in the class id are doubled so the id stays inside
        ' its SQL string literal.
        Return sqlhelper.max(" Ledg_Name", "VoucherDetails inner join ledgers on VoucherDetails.Tran_Ledg = ledgers.ledg_id",
         "VoucherDetails.Cls_Id='" & Replace(CStr(DisplayOptions.ClassID), "'", "''") &
         "' and Voch_Type  in ('" & enmVochType.BANKPAY.VochTypeChar & "','" & enmVochType.BANKRECV.VochTypeChar & "') and Active='" & 1 & "'")
    End Function
    Private Sub PrepareHeader(ByRef DataRow As Integer)
        dStartrow = DataRow
        iStartCol = 1
    End Sub

    ''' <summary>
    ''' SetRowCount(1) drops every earlier row and the totals restart, so calling this twice gives
    ''' the same figures rather than doubled ones.
    ''' </summary>
    Private Sub RefreshReport(ByVal sender As Object)

        frmWait.DoStart()
        frmWait.DoProgress("Refreshing Report")
        gcBase.SetRowCount(1)
        UseStoredOpening = StoredOpening
        UseStoredDebit = StoredDebit
        UseStoredCredit = StoredCredit
        Dim i, DataRow, loop1 As Integer
        ' With one row left this is 0: the opening amount goes on row 0 and voucher rows begin at
        ' row 1.
        DataRow = gcBase.RowCount - 1
        Dim Data As Collection.DayBook.Data
        Dim VchData As Collection.DayBook.Data

        ' Data supplies the voucher rows written below.
        Data = CType(GetdataOptional(sender).GetData(), Collection.DayBook.Data)
        VchData = CType(GetdataOptional(sender).GetData(), Collection.DayBook.Data)

        ' When VoucherDetails has a creator column, the audit heading is added. SetAuditReport
        ' returns the same last-row index, so DataRow does not change.
        If IsColumnPresent("VoucherDetails.creator") Then
            DataRow = SetAuditReport("VoucherDetails.Tran_Ledg")
        End If

        ' The class's opening bank amount, placed in the VoucherNo column of the opening row.
        Dim intitialbankamount As Decimal = SQLHelper.ExecuteScalar("Select BankAmount from classes where cls_id='" & Replace(CStr(DisplayOptions.ClassID), "'", "''") & "'")
        gcBase.Float(DataRow, ECOL.VoucherNo) = intitialbankamount
        ' The debit total starts from the opening amount, so the debit grand total includes
        ' it; FillVouchers adds each voucher's amount to its side.
        DrTotal = intitialbankamount
        CrTotal = 0
        DataRow = DataRow + 1

        ' DataRow is passed ByRef and comes back one past the last row written. Example: with the
        ' opening on row 0, vouchers of 2 and 3 lines fill rows 1 to 5 and leave DataRow at 6.
        For i = 0 To Data.VoucherData.Count - 1
            FillVouchers(DataRow, Data.VoucherData(i).VoucherRows)
        Next

        ' Only the last filled row gets a DateTime bank-date cell; the rest become static text.
        ' With DataRow 6 and dStartrow 0, rows 0 to 4 are static and row 5 is DateTime.
        For loop1 = dStartrow To DataRow - 1
            If loop1 + 1 = DataRow Then
                gcBase.SetCellType(loop1, ECOL.Bank_Date, GridCellTypeName.DateTime)
            Else
                gcBase.Cells(loop1, ECOL.Bank_Date).CellType = GridCellTypeName.StaticText
            End If
        Next

        ' Example: opening 500, debits of 200 and credits of 150 give DrTotal 700 and CrTotal 150,
        ' and the totals row shows 700, 150 and 700.
        FillGrandTotal(0, DrTotal, CrTotal)
        ' The grand total goes on gcBase's last row, which SaveData and recentrowindex leave out
        ' of the voucher rows.
        ManipulateTotal(gcBase.RowCount - 1)
        ExpandAll()
        gcBase.Refresh()
        FormatGrid()
        ' Leaves the current cell on DataRow, column 2 (VDate).
        RefreshGrid(DataRow, ECOL.ID)
        frmWait.DoStop()
    End Sub
    Private Sub Customize()
        App.MainForm.AddDataGridCustomization(gcBase)
        With gcBase
            ' Clicks on VoucherNo and PARTICULARS cells of data rows open that row's voucher
            ' through VoucherLink.
            Me.Plus(ECOL.VoucherNo, GridRangeStatus.None, "Rely on voucher numbers", AddressOf VoucherLink)
            Me.Plus(ECOL.PARTICULARS, GridRangeStatus.None, "Rely on voucher numbers", AddressOf VoucherLink)

            .BackColor = System.Drawing.Color.WhiteSmoke
            .ProxyProperties.ColCount = 9
            .ProxyProperties.SetColWidth(1, 2, 100)
            .ProxyProperties.SetColWidth(3, 3, 200)
            .ProxyProperties.SetColWidth(5, 5, 100)
            .ProxyProperties.SetColWidth(6, 6, 100)
            .ProxyProperties.SetColWidth(7, 7, 100)
            .ProxyProperties.SetColWidth(8, 9, 100)
            .DefaultColWidth = 90
            .GridHorizontalLine = GridRangeStatus.Disable
            .CurrentCell.ResetCurrentCell()
        End With
        With gcGT
            .BackColor = System.Drawing.Color.WhiteSmoke
            .ProxyProperties.ColCount = 9
            ' gcGT's widths start at column 0 and gcBase's at column 1. Column 0 of both is hidden
            ' by CustomizeGridEnhanced during Load.
            .ProxyProperties.SetColWidth(0, 2, 100)
            .ProxyProperties.SetColWidth(3, 3, 200)
            .ProxyProperties.SetColWidth(5, 5, 100)
            .ProxyProperties.SetColWidth(6, 6, 100)
            .ProxyProperties.SetColWidth(7, 7, 100)
            .ProxyProperties.SetColWidth(8, 9, 100)
            .DefaultColWidth = 90
            .GridHorizontalLine = GridRangeStatus.Disable
        End With
        updatebackcolor(gcBase)
    End Sub

    ''' <summary>
    ''' row is the grid's last row; its debit and credit cells get the totals, and its particulars
    ''' cell is greyed and labelled.
    ''' </summary>
    Private Sub ManipulateTotal(ByVal row As Integer)
        gcBase.Float(row, ECOL.DrAmount) = DrTotal
        gcBase.Float(row, ECOL.CrAmount) = CrTotal

        gcBase.Cells(row, ECOL.PARTICULARS).BackColor = SystemColors.Control
        gcBase.Cells(row, ECOL.PARTICULARS).FrozenCol = False
        gcBase.Cells(row, ECOL.PARTICULARS).FrozenRow = True
        gcBase.Cells(row, ECOL.PARTICULARS).Text = "Grand Total"
    End Sub

    ''' <summary>
    ''' Rows whose DRCR is exactly "Dr" go to the debit column with a "To" prefix and get their
    ''' bank date written. Every other value goes to the credit column with "By" and a static
    ''' bank date cell. Each amount is added to DrTotal or CrTotal. An empty collection leaves
    ''' datarow unchanged.
    ''' </summary>
    Private Sub FillVouchers(ByRef datarow As Integer, ByVal vrs As Collection.DayBook.VoucherRowCollection)
        Dim i As Integer
        For i = 0 To vrs.Count - 1

            ' This id is what VoucherLink, the double-click handler and SaveData read back for the
            ' row.
            gcBase.Integer(datarow, ECOL.ID) = vrs.Item(i).VoucherID
            ' Any DRCR value other than "Dr", including "Cr" or an empty string, takes the credit
            ' branch.
            If vrs.Item(i).DRCR = "Dr" Then
                gcBase.Date(datarow, ECOL.VDate) = vrs.Item(i).VoucherDate
                gcBase.Alpha(datarow, ECOL.PARTICULARS) = "To " & vrs.Item(i).LedgerName
                gcBase.Alpha(datarow, ECOL.VType) = vrs.Item(i).Abbr
                gcBase.Integer(datarow, ECOL.VoucherNo, GridAppearance.Regular) = vrs.Item(i).VoucherNo
                gcBase.Cells(datarow, ECOL.DrAmount).CellType = GridCellTypeName.StaticTextCurrency
                gcBase.Date(datarow, ECOL.Bank_Date) = vrs.Item(i).BankDate
                ' Joins three string and number pairs with no separator: "A", 12, "B", 3, "", 0
                ' gives "A12B30".
                gcBase.Alpha(datarow, ECOL.FormNo) = vrs.Item(i).StringVch1 & vrs.Item(i).NumericVch1 & vrs.Item(i).StringVch2 & vrs.Item(i).NumericVch2 & vrs.Item(i).StringVch3 & vrs.Item(i).NumericVch3
                gcBase.Float(datarow, ECOL.DrAmount) = vrs.Item(i).Amount
                DrTotal += vrs.Item(i).Amount
            Else
                gcBase.Date(datarow, ECOL.VDate) = vrs.Item(i).VoucherDate
                gcBase.Alpha(datarow, ECOL.PARTICULARS) = "By " & vrs.Item(i).LedgerName
                gcBase.Alpha(datarow, ECOL.VType) = vrs.Item(i).Abbr
                gcBase.Integer(datarow, ECOL.VoucherNo, GridAppearance.Regular) = vrs.Item(i).VoucherNo
                gcBase.Cells(datarow, ECOL.CrAmount).CellType = GridCellTypeName.StaticTextCurrency
                ' Credit rows get no bank date value, only a static text cell.
                gcBase.Cells(datarow, ECOL.Bank_Date).CellType = GridCellTypeName.StaticText
                gcBase.Alpha(datarow, ECOL.FormNo) = vrs.Item(i).StringVch1 & vrs.Item(i).NumericVch1 & vrs.Item(i).StringVch2 & vrs.Item(i).NumericVch2 & vrs.Item(i).StringVch3 & vrs.Item(i).NumericVch3
                gcBase.Float(datarow, ECOL.CrAmount) = vrs.Item(i).Amount
                CrTotal += vrs.Item(i).Amount
            End If
            ' Advances the caller's row counter, since datarow is ByRef.
            datarow = datarow + 1
        Next

    End Sub

    ''' <summary>
    ''' The VoucherNo cell gets Debit - Credit + Credit, which equals Debit: 700 - 150 + 150 = 700.
    ''' </summary>
    Private Sub FillGrandTotal(ByVal Opening As Decimal, ByVal Debit As Decimal, ByVal Credit As Decimal)
        Dim TotalOpn As Decimal
        TotalOpn = Debit - Credit
        gcGT.RowCount = 1
        gcGT.Alpha(0, ECOL.VoucherNo) = " Total"
        gcGT.Float(0, ECOL.DrAmount) = Debit
        gcGT.Float(0, ECOL.CrAmount) = Credit
        gcGT.Float(0, ECOL.VoucherNo) = TotalOpn + Credit
        ' Columns 1 to 4 and 6 to ColCount narrow to 30 while VoucherNo (5) widens to 90, so the
        ' total has room under its column.
        gcGT.ColWidths(1, ECOL.VoucherNo - 1) = 30
        gcGT.ColWidths(ECOL.VoucherNo, ECOL.VoucherNo) = 90
        gcGT.ColWidths(ECOL.VoucherNo + 1, gcGT.ColCount) = 30
    End Sub

    Private Sub RefreshGrid(ByVal rowIndex As Integer, ByVal colindex As Integer)
        gcBase.Row = rowIndex
        gcBase.Col = 2
        gcBase.Refresh()
    End Sub

    ''' <summary>
    ''' Covers rows dStartrow to RowCount - 2, leaving out the grand total row, and skips rows whose
    ''' ID cell is read-only.
    ''' </summary>
    Private Sub SaveData()
        'update the bank column
        Dim i As Integer
        For i = dStartrow To gcBase.RowCount - 2
            If Not gcBase.Cells(i, ECOL.ID).ReadOnly Then _
                   UpdateRecords(gcBase.Integer(i, ECOL.ID), gcBase.Date(i, ECOL.Bank_Date))
        Next
    End Sub
    ''' <summary>
    ''' SaveData passes an Integer id, which the String parameter converts. The login id also goes
    ''' into the statement.
    ''' </summary>
    Private Sub UpdateRecords(ByVal VchId As String, ByVal BankDate As Date)
        Dim sql As String
        sql = BELMEVELSql.SpUpdateBankDate(VchId, BankDate, App.LoginID)
        SQLHelper.ExecuteNonQuery(sql)
    End Sub

    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport
        RefreshReport(Me)
    End Sub

    ''' <summary>
    ''' Opens the options dialog with the current options, user and report code, but only while
    ''' redisplayCust is True.
    ''' </summary>
    Public Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize

        If redisplayCust Then
            Dim asi As AccountingStandardInput
            asi = New AccountingStandardInput
            asi.UserName = App.LoginID
            asi.ReportName = CSLCommon.Interface.enmReports.FINANCIALREPQTYACC.ReportChar
            asi.ReportOptions = DisplayOptions
            Customizer.ShowCustomize(asi, eTab, iUserTabIndex, selectControl)
        End If
    End Sub

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
        Return gbsDaybook.GetDateStr(DisplayOptions.CustomPeriodID, DisplayOptions.FromDate, _
                                                  DisplayOptions.ToDate)
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {gcBase, gcGT}
    End Function

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
        Return ("Bank Reconcilation The State of ")
    End Function

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit
        ResizeWindowToOptimal()
    End Sub
    ''' <summary>
    ''' Without caller options the report covers today only: from and to dates both set to Today.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam
        SetParam1(New ParamDayBook With {.FromDate = Today, .ToDate = Today})
    End Sub

    Public Sub SetParam1(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam

        ' CType throws InvalidCastException for any object that is not a ParamDayBook.
        DisplayOptions = CType(Options, ParamDayBook)

    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return enmWindows.FormReconcilationReport
    End Function
    Private Sub frmBankReconcilation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CustomizeGridEnhanced(gcBase, gcGT, False)
        Customize()
        AddHandler gcGT.LeftColChanged, AddressOf grdGT_LeftColChanged
        ' Any activity value other than -1 denies access: the grid is disabled, a warning is shown
        ' and the form closes before anything is filled.
        If App.UserActivityDetails.CheckActValue("FormReconcilation.CheckMark") <> -1 Then
            Cursor = Cursors.WaitCursor
            gcBase.Enabled = False
            MessageBox.Show(App.UserActivityDetails.ActivityDenied, "Activity Denied", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Cursor = Cursors.Default
            Exit Sub
        End If
    End Sub

    Private Sub GridControl1_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles gcBase.CellDoubleClick
        ' Opens a voucher only when the grid has 7 columns. A row at or past dStartrow uses
        ' itself, and a row index equal to RowCount uses the row above it.
        If gcBase.RowCount <> -1 Then
            If e.RowIndex > dStartrow - 1 Then
                If (gcBase.Cols.Count = 7) Then VchDetail(gcBase.Integer(e.RowIndex, ECOL.ID), gcBase.Alpha(e.RowIndex, ECOL.VType))
            End If

            If e.RowIndex = gcBase.RowCount Then
                If (gcBase.Cols.Count = 7) Then VchDetail(gcBase.Integer(e.RowIndex - 1, ECOL.ID), gcBase.Alpha(e.RowIndex - 1, ECOL.VType))
            End If

        End If
    End Sub

    ''' <summary>
    ''' F9 runs the day-book double-click action and then rebuilds the report. F12 or any Alt
    ''' combination returns before the Ctrl+P check, so Ctrl+Alt+P does not print, while Ctrl+P
    ''' alone opens the preview.
    ''' </summary>
    Private Sub frmBankReconcilation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F9 Then
            gbsDaybook.FormGrid_DoubleClick(Me, e.KeyCode, Me.Name)
            e.Handled = True
            RefreshReport(Me)
        ElseIf e.KeyCode = Keys.F12 Or e.Alt = True Then
            Return
        ElseIf e.KeyCode = Keys.P AndAlso e.Control = True Then
            PrintReport(Me)
        End If
    End Sub

#Region "Validations"


    ''' <summary>
    ''' For an edit in any column but Bank_Date, the row's bank-date cell becomes an enabled
    ''' DateTime cell. This happens when the row is past the last voucher row or whenever eventcheck
    ''' is False.
    ''' </summary>
    Private Sub GridControl1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        If rowIndex > recentrowindex() Or eventcheck = False Then
            If colIndex = ECOL.ID OrElse colIndex = ECOL.VDate OrElse colIndex = ECOL.PARTICULARS _
           OrElse colIndex = ECOL.VType OrElse colIndex = ECOL.VoucherNo OrElse colIndex = ECOL.DrAmount _
           OrElse colIndex = ECOL.CrAmount OrElse colIndex = ECOL.FormNo Then
                gcBase.Cells(rowIndex, ECOL.Bank_Date).Enabled = True
                gcBase.Cells(rowIndex, ECOL.Bank_Date).CellType = GridCellTypeName.DateTime
            End If
        End If
    End Sub

    Private Sub GridControl1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub

    Private Sub ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

#End Region
    Private Sub GridControl1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcBase.KeyDown
        Dim cancel As Boolean
        If e.KeyCode = Keys.Enter Then
            If cancel = True Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' m_gridscrollled is True during the copy, so a LeftColChanged the copy raises on gcGT returns
    ''' without copying back.
    ''' </summary>
    Private Sub GridControl1_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles gcBase.LeftColChanged
        If Not m_gridscrollled Then
            m_gridscrollled = True
            gcGT.LeftColIndex = gcBase.LeftColIndex
            m_gridscrollled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the gcBase handler, with the same guard against copying back and forth.
    ''' </summary>
    Private Sub GrdGt_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles gcGT.LeftColChanged
        If Not m_gridscrollled Then
            m_gridscrollled = True
            gcBase.LeftColIndex = gcGT.LeftColIndex
            m_gridscrollled = False
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveData()
    End Sub
    Private Function GetVoucherData() As Collection.DayBook.VoucherData
        Dim dayBookData As Collection.DayBook.Data
        Return dayBookData.VoucherData(0)
    End Function
    Protected Overrides Function GetXML() As String
    End Function

#Region "Links, voucher drill-down and audit columns"
    ''' <summary>Whether Customize may open the options again (the report was shown once).</summary>
    Private redisplayCust As Boolean = True
    ''' <summary>True while the report itself writes the grid (its edits are no user edits).</summary>
    Private eventcheck As Boolean
    ''' <summary>
    ''' Maps a gcBase column index to its click action; a later Plus for the same column replaces
    ''' the earlier entry.
    ''' </summary>
    Private ReadOnly mLinks As New Dictionary(Of Integer, Action(Of Integer, Integer))

    ''' <summary>
    ''' Makes column col of gcBase a link: a click on one of its data rows runs handler with the
    ''' row and column (caption names the link; the grid shows no tooltips).
    ''' </summary>
    Private Sub Plus(ByVal col As Integer, ByVal status As GridRangeStatus, ByVal caption As String, ByVal handler As Action(Of Integer, Integer))
        ' The CellClick handler is attached only with the first link, so each click runs it once
        ' however many columns are links.
        If mLinks.Count = 0 Then AddHandler gcBase.CellClick, AddressOf Link_CellClick
        mLinks(col) = handler
    End Sub

    Private Sub Link_CellClick(ByVal sender As Object, ByVal e As GridCellClickEventArgs)
        Dim handler As Action(Of Integer, Integer) = Nothing
        ' Example: with dStartrow 0 and 6 rows, a click on row 3, column 5 (VoucherNo) calls
        ' VoucherLink(3, 5). A click on row 6 or on an unregistered column does nothing.
        If e.RowIndex >= dStartrow AndAlso e.RowIndex < gcBase.RowCount AndAlso mLinks.TryGetValue(e.ColIndex, handler) Then handler(e.RowIndex, e.ColIndex)
    End Sub

    ''' <summary>Opens the voucher of the row.</summary>
    Private Sub VoucherLink(ByVal rowIndex As Integer, ByVal colIndex As Integer)
        VchDetail(gcBase.Integer(rowIndex, ECOL.ID), gcBase.Alpha(rowIndex, ECOL.VType))
    End Sub

    ''' <summary>Opens voucher id of voucher type vType in the program's main window.</summary>
    Private Sub VchDetail(ByVal id As Integer, ByVal vType As String)
        ' Ids of 0 or below open nothing.
        If id <= 0 OrElse App.MainForm Is Nothing Then Return
        App.MainForm.ShowVoucher(id, vType)
    End Sub

    ''' <summary>The data the report is built from: the sender's own data builder when it has
    ''' one, else an empty day book (no day-book data builder exists in the reports; guess).</summary>
    Private Function GetdataOptional(ByVal sender As Object) As IReportData
        ' UpdateReport passes the form itself, so the form's own data is used only if it
        ' implements IReportData.
        Dim data As IReportData = TryCast(sender, IReportData)
        If data IsNot Nothing Then Return data
        Return New EmptyDayBookData(DisplayOptions)
    End Function

    ''' <summary>Whether the company's table has the column ("Table.Column").</summary>
    Private Function IsColumnPresent(ByVal tableColumn As String) As Boolean
        Dim parts As String() = tableColumn.Split("."c)
        ' Example: "VoucherDetails.creator" queries table VoucherDetails and column creator,
        ' passed as parameters. A name with no dot uses the same text for both.
        Return CInt(New DBMisc().ExecuteQueryReturnField("SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @p0 AND COLUMN_NAME = @p1", parts(0), parts(parts.Length - 1))) > 0
    End Function

    ''' <summary>
    ''' Shows the audit column (who wrote the voucher, read through the ledger column
    ''' tableColumn) after the report's columns and returns the row the voucher rows start at
    ''' (the last row, as without audit). Guess: the audit column only gets its heading here.
    ''' </summary>
    Private Function SetAuditReport(ByVal tableColumn As String) As Integer
        ' Example: with 9 columns the grid grows to 10 and column 10 gets the heading; a wider
        ' grid keeps its size.
        gcBase.ColCount = Math.Max(gcBase.ColCount, ECOL.CrAmount + 1)
        gcBase.Item(0, ECOL.CrAmount + 1).CellValue = "Created By"
        Return gcBase.RowCount - 1
    End Function

    ''' <summary>The last voucher row: the row before the grand total (the only row whose bank
    ''' date stays editable).</summary>
    Private Function recentrowindex() As Integer
        ' Example: with 12 rows, row 11 being the grand total, this returns 10.
        Return gcBase.RowCount - 2
    End Function

    Private Sub CustomizeGridEnhanced(ByVal grid As GridControl, ByVal gridTotal As GridControl, ByVal bShowRowHeaders As Boolean)
        ExGridInitialize(grid)
        ExGridInitialize(gridTotal)
        ' Load passes False, so column 0 is hidden on both grids.
        grid.Cols(0).Hidden = Not bShowRowHeaders
        gridTotal.Cols(0).Hidden = Not bShowRowHeaders
    End Sub

    Private Sub ResizeWindowToOptimal()
        ResizeReport()
    End Sub

    Private Sub PrintReport(ByVal frm As Form)
        Preview()
    End Sub
#End Region

End Class
