Option Strict Off
Option Explicit On
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Transaction
Imports BELMEVEL.Reports.ContextMenu
Imports BELMEVEL.SmartList

<Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.Report)> _
Partial Public Class frmBankReconcilation
	Inherits BaseReports
	Implements IReportForm, IWindowID
    Private DisplayOptions As ParamDayBook
    Private currencySymbol As String
    Private dStartrow As Integer
    Private iStartCol As Integer
    Private DrTotal As Decimal
    Private DrTotal1 As Decimal
    Private CrTotal As Decimal
    Private CrTotal1 As Decimal
    Private AmtAsPerBank As Decimal
    Private StoredOpening As Decimal
    Private StoredDebit As Decimal
    Private StoredCredit As Decimal
    Private UseStoredOpening As Decimal
    Private UseStoredDebit As Decimal
    Private UseStoredCredit As Decimal

    Private VoucherData As Collection.DayBook.VoucherData


    ''' <summary>
    ''' Grid column numbers, under PrepareHeader's captions. FillVouchers, ManipulateTotal and
    ''' cmdSave_Click use these numbers directly.
    ''' </summary>
    Private Enum ECOL
        ID = 1
        VDate = 2
        PARTICULARS = 3
        VType = 4
        Cheque_No = 5
        Column_Blank = 6
        Bank_Date = 7
        DrAmount = 8
        CrAmount = 9
    End Enum

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>The kind of the row being totalled; GRIDROWORIGINATION marks the row the running
    ''' credit total starts from (a guess: nothing in the report sets it yet).</summary>
    Private rowStyle As Integer
    Private Const GRIDROWORIGINATION As Integer = 1

    ''' <summary>
    ''' Before the first voucher (no previous date yet) writes the opening balance row, the stored
    ''' opening amount under debit, and moves datarow below it; later calls write nothing.
    ''' </summary>
    Private Sub PutOpeningAmount(ByVal PreviousDate As String, ByRef datarow As Integer)
        If PreviousDate IsNot Nothing Then Exit Sub
        With Me.GridControl1
            If .RowCount < datarow Then .RowCount = datarow
            .Item(datarow, ECOL.PARTICULARS) = "Opening Balance"
            .Item(datarow, ECOL.DrAmount) = StoredOpening
            .Rows(datarow).ReadOnly = True
        End With
        datarow += 1
    End Sub

    ''' <summary>Ends the edit of the grid's current cell and moves the focus to the next control.</summary>
    Private Sub LoadNextControl(ByVal ctl As Control)
        If TypeOf ctl Is GridExtensions.DataEntryGrid Then CType(ctl, GridExtensions.DataEntryGrid).CurrentCell.EndEdit()
        Me.SelectNextControl(ctl, True, True, True, True)
    End Sub

#Region "Private Methods"
    ''' <summary>
    ''' Looks up the ledger name in mstledger. An ID of "0" returns an empty string without
    ''' querying. Otherwise the shared gRset is opened and the Name of its first row is returned.
    ''' </summary>
    Private Function GetLedgerName() As String
        If Me.DisplayOptions.strLedgerID = "0" Then Return ""
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = gMainConn
        cmd.CommandText = "Select Name from mstledger where Ledid=?"
        ' Math.Max keeps the declared varchar size at least 1 for an empty ID, and & "" turns
        ' Nothing into an empty string before binding.
        cmd.Parameters.Append(cmd.CreateParameter("Ledid", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Me.DisplayOptions.strLedgerID)), Me.DisplayOptions.strLedgerID & ""))
        gRset.Open(cmd)
        Return gRset.Fields("Name").Value
    End Function

    ''' <summary>
    ''' Writes the caption row at DataRow and registers each caption cell as a named selection under
    ''' the caption text. ManipulateTotal finds the debit and credit columns through these names.
    ''' DataRow itself is not changed here.
    ''' </summary>
    Private Sub PrepareHeader(ByRef DataRow As Integer)
        Dim DataColumn As Integer
        With Me.GridControl1
            Dim sTitle As String
            .Appearance.CellAppearance.BackColor = Color.White
            .Appearance.CellAppearance.FlatAppearance.BorderColor = Color.White
            .DisplayDebugInfo = False
			.ColCount = 10
            .ColHeaderRows = 1
            .FrozenRows = 1
            .Rows.FrozenCount = 1
            .ColItemWidth.WidthType = (Syncfusion.Drawing.MeasureType.Cells)
            .ColItemWidth.Width = 9
            .Cols.Item(ECOL.PARTICULARS).Width = 35
            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            .Font = New Font(.Font, .Font.Style And Not FontStyle.Bold)

            DataColumn = 1

            ' The first column is shown only to users whose profile allows editing.
            If Common.User.GetUser(gCompanyName, gUsername).AllowEdit Then
                .Cols.Item(DataColumn).Hidden = False
            Else
                .Cols.Item(DataColumn).Hidden = True
            End If

            'Date Column
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = mlstrDate
            .Selections.Add(mlstrDate, DataRow, DataColumn, DataRow, DataColumn)
            .ColWidth(DataColumn) = 13

            'Particulars
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = mlstrLedgerDetails
            .Selections.Add(mlstrLedgerDetails, DataRow, DataColumn, DataRow, DataColumn)
            .ColWidth(DataColumn) = 30
            'VchType
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = mlstrVchType
            .Selections.Add(mlstrVchType, DataRow, DataColumn, DataRow, DataColumn)
            .ColWidth(DataColumn) = 18

            'Cheque No.
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = mlstrChequeNo
            .Selections.Add(mlstrChequeNo, DataRow, DataColumn, DataRow, DataColumn)
            .ColWidth(DataColumn) = 15


            ' Column 6, ECOL.Column_Blank, is hidden here. cmdSave_Click later resizes it from the
            ' panel width.
            .Cols.Item(DataColumn + 1).Hidden = True
            .Cols.Item(DataColumn + 1).Width = 100
            DataColumn = DataColumn + 1
            'Bank Date
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = mlstrBankDate
            .Selections.Add(mlstrBankDate, DataRow, DataColumn, DataRow, DataColumn)
            .ColWidth(DataColumn) = 16
            'Debit
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = mlstrDebitAmount


            .Selections.Add(mlstrDebitAmount, DataRow, DataColumn, DataRow, DataColumn)
            'Credit
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = mlstrCreditAmount
            .Selections.Add(mlstrCreditAmount, DataRow, DataColumn, DataRow, DataColumn)
            'ID
            DataColumn = DataColumn + 1
            .Item(DataRow, DataColumn) = "SysId"
            .Selections.Add("SysId", DataRow, DataColumn, DataRow, DataColumn)
            .ColWidth(DataColumn) = 5
            'Hide it
            .Cols.Item(DataColumn).Hidden = True

            ' Only the caption row is counted at this point; the rows below it follow.
            .RowCount = DataRow
            DataRow += 1
            RefreshGrid(DataRow, DataColumn - 3)
        End With
    End Sub
    Private Sub RefreshReport(ByVal sender As Object)
        ' Rebuilds only when SetParam has flagged a change. Read-only marks are removed first so
        ' the rebuilt rows do not inherit those set by the previous fill.
        If Change Then
            GridControl1.RemoveAllReadOnly()
            UpdateReport()
        End If
    End Sub

    ''' <summary>
    ''' Builds the report from DisplayOptions and VoucherData. It returns early only when
    ''' DisplayOptions is Nothing, so VoucherData must already be set.
    ''' </summary>
    Private Sub Customize()
        If DisplayOptions Is Nothing Then Exit Sub
        ' These locals shadow the fields of the same name and start at 0 on every call. The
        ' caption therefore goes to row 0, and the same row variable is then passed ByRef to
        ' FillVouchers.
        Dim dStartrow As Integer
        Dim iStartCol As Integer

        PrepareHeader(dStartrow)
        FillVouchers(dStartrow, VoucherData.VoucherRows)
        PutBankBalance(dStartrow)
        With Me.GridControl1
            ' RemoveHandler on a handler that is not attached does nothing, so repeated calls are
            ' harmless. After this, leaving the grid no longer runs the base form's CallOnLeave.
            RemoveHandler .Leave, AddressOf MyBase.CallOnLeave
        End With

    End Sub

    ''' <summary>
    ''' Puts debit and credit sums into the given row. Columns 8 and 9 are ECOL.DrAmount and
    ''' ECOL.CrAmount. For GRIDROWORIGINATION rows, the credit sum is taken again from row 4 down to
    ''' this row instead of over the two-row range.
    ''' </summary>
    Private Sub ManipulateTotal(ByVal row As Integer)
        With Me.GridControl1
            'DebitTotal
            .Item(row, ECOL.DrAmount) = .Selections.ComputeHeader(SummaryType.Sum, mlstrDebitAmount, row, 8, row + 1, 8)
            'CreditTotal
            .Item(row, ECOL.CrAmount) = .Selections.ComputeHeader(SummaryType.Sum, mlstrCreditAmount, row, 9, row + 1, 9)

            If rowStyle = GRIDROWORIGINATION Then
                .Item(row, ECOL.CrAmount) = .Selections.ComputeHeader(SummaryType.Sum, mlstrCreditAmount, 4, 9, row, 9)

            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes one grid row per voucher starting at datarow, and leaves datarow on the row after the
    ''' last voucher. With iBankCol 0, fields land in their ECOL columns under the captions: the ID
    ''' in column 1, the date in 2, and so on up to the credit in 9.
    ''' </summary>
    Private Sub FillVouchers(ByRef datarow As Integer, ByVal vrs As Collection.DayBook.VoucherRowCollection)

        Dim dBankRow As Integer
        Dim iBankCol As Integer
        Dim idx As Integer = 1
        Dim CurDAte As String
        Dim PreviousDate As String
        Dim rowchanged As Integer
        DrTotal = 0.0
        CrTotal = 0.0
        DrTotal1 = 0.0
        CrTotal1 = 0.0

        With Me.GridControl1
            For Each vr As Collection.DayBook.VoucherRow In vrs
                ' Called before every voucher with the previous voucher's date, which is Nothing
                ' on the first pass.
                PutOpeningAmount(PreviousDate, datarow)
                dBankRow = datarow
                If .RowCount < datarow Then .RowCount = datarow
                iBankCol = 0
                .Item(datarow, ECOL.ID + iBankCol) = vr.ID
                .Item(datarow, ECOL.VDate + iBankCol) = vr.Date_Renamed
                .Item(datarow, ECOL.PARTICULARS + iBankCol) = vr.Ledgername
                .Item(datarow, ECOL.VType + iBankCol) = vr.Vchtype
                .Item(datarow, ECOL.Cheque_No + iBankCol) = vr.ChequeNo
                .Item(datarow, ECOL.Bank_Date + iBankCol) = vr.BankDate
                .Item(datarow, ECOL.DrAmount + iBankCol) = vr.Debit
                .Item(datarow, ECOL.CrAmount + iBankCol) = vr.Credit
                ' The cheque number is written a second time into column 6. This copy stays
                ' editable while column 5 is locked.
                .Item(datarow, ECOL.Cheque_No + iBankCol + 1) = vr.ChequeNo
                DrTotal += vr.Debit
                CrTotal += vr.Credit
                ' The bank has it by the period's end: counted in the balance as per bank (DrTotal1, CrTotal1).
                If IsDate(vr.BankDate) AndAlso CDate(vr.BankDate) <= DisplayOptions.EndDate Then DrTotal1 += vr.Debit : CrTotal1 += vr.Credit

                ' The row is opened for editing, then every column is locked again except the ID
                ' (1), the cheque copy (6) and the bank date (7).
                .Rows(datarow).ReadOnly = False
                .Item(datarow, ECOL.VType + iBankCol).ReadOnly = True
                .Item(datarow, ECOL.Cheque_No + iBankCol).ReadOnly = True
                .Item(datarow, ECOL.DrAmount + iBankCol).ReadOnly = True
                .Item(datarow, ECOL.CrAmount + iBankCol).ReadOnly = True
                .Item(datarow, ECOL.PARTICULARS + iBankCol).ReadOnly = True
                .Item(datarow, ECOL.VDate + iBankCol).ReadOnly = True

                If idx Mod 2 <> 0 Then
                    .BaseStylesMap("Normal").StyleInfo.BackColor = Syncfusion.Windows.Forms.ExtendColors.ControlLight
                Else
                    .BaseStylesMap("Normal").StyleInfo.BackColor = Color.White
                End If
                PreviousDate = vr.Date_Renamed
                dBankRow = dBankRow + 1
                rowchanged = datarow
                datarow += 1
                CurDAte = vr.Date_Renamed

                idx = idx + 1
                rowchanged += 1
            Next

        End With

    End Sub

    ''' <summary>
    ''' Below the vouchers (when there are any), read-only rows: the balance as per the company's books (the
    ''' opening and every line of the period), the amounts the bank has not reflected by the period's end (no
    ''' bank date, or a later one) and the balance as per bank (AmtAsPerBank: the opening and the lines with a
    ''' bank date in the period); a debit balance under debit, a credit one under credit.
    ''' </summary>
    Private Sub PutBankBalance(ByRef datarow As Integer)
        If VoucherData.VoucherRows.Count = 0 Then Exit Sub
        AmtAsPerBank = StoredOpening + DrTotal1 - CrTotal1
        Dim books As Decimal = StoredOpening + DrTotal - CrTotal
        With Me.GridControl1
            For Each line As KeyValuePair(Of String, Decimal) In New Dictionary(Of String, Decimal) From {{"Balance as per Company Books", books}, {"Amounts not reflected in Bank", books - AmtAsPerBank}, {"Balance as per Bank", AmtAsPerBank}}
                If .RowCount < datarow Then .RowCount = datarow
                .Item(datarow, ECOL.PARTICULARS) = line.Key
                .Item(datarow, If(line.Value < 0, ECOL.CrAmount, ECOL.DrAmount)) = Math.Abs(line.Value)
                .Rows(datarow).ReadOnly = True
                datarow += 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Appends one read-only row below the current last row. It is labelled in the ID column, with
    ''' Opening under debit and Credit under credit.
    ''' </summary>
    Private Sub FillGrandTotal(ByVal Opening As Decimal, ByVal Debit As Decimal, ByVal Credit As Decimal)
        With Me.GridControl1
            .RowCount += 1
            .Item(.RowCount, ECOL.ID) = "Grand Total"
            .Item(.RowCount, ECOL.DrAmount) = Opening
            .Item(.RowCount, ECOL.CrAmount) = Credit
            .Rows(.RowCount).ReadOnly = True
        End With
    End Sub
    Private Sub RefreshGrid(ByVal rowIndex As Integer, ByVal colindex As Integer)

    End Sub
#End Region
#Region "Public Methods"
    Private Sub SaveData()

        Dim dateformat As String
        Dim IsDateValid As Boolean
        Dim LastUpdate As Date
        Dim ds As DataSet

        Dim DateValue As String
        With Me.GridControl1


            Dim rowCount As Integer = .RowCount


            dateformat = gDateFormat
            ' A voucher row (its ID in the first column) with a date in Bank Date stores it with the cheque
            ' number (the editable copy); the date as the reports show dates, else as the culture reads it.
            For i As Integer = 1 To rowCount
                DateValue = .Item(i, ECOL.Bank_Date).Text
                IsDateValid = Date.TryParseExact(DateValue, dateformat, Nothing, Globalization.DateTimeStyles.None, LastUpdate) OrElse Date.TryParse(DateValue, LastUpdate)
                If IsDateValid Then UpdateRecords(.Item(i, ECOL.ID).Text, LastUpdate, .Item(i, ECOL.Cheque_No + 1).Text)
            Next
        End With
        ' Read again: the bank dates as stored and the balance as per bank.
        SetParam1(Me.DisplayOptions)
        RefreshReport(Me)
    End Sub
    ''' <summary>
    ''' Writes the bank date and cheque number back to trnVoucher (Company.sql: the view over Vouchers). An
    ''' empty VchId skips the update.
    ''' </summary>
    Private Sub UpdateRecords(ByVal VchId As String, ByVal BankDate As Date, ByVal ChequeNumber As String)
        If VchId <> "" Then
            Dim sSql As String = "Update trnVoucher Set BankDate=?, " & _
                "ChequeNo=? " & _
                    " where VchId=?"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = gMainConn
            cmd.CommandText = sSql
            ' ADO binds ? placeholders by position, so parameters must be appended in the order
            ' BankDate, ChequeNo, VchId.
            cmd.Parameters.Append(cmd.CreateParameter("BankDate", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, , BankDate))
            cmd.Parameters.Append(cmd.CreateParameter("ChequeNo", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(ChequeNumber)), ChequeNumber & ""))
            cmd.Parameters.Append(cmd.CreateParameter("VchId", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(VchId)), VchId))
            cmd.Execute()
        End If
    End Sub

#End Region

#Region "ReportForm Implementation"
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

        Customize()
    End Sub

    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        ' Equal from and to dates give "As On <from>"; otherwise the result is "From : <from> To :
        ' <to>". SetParam must have run first.
        Return IIf(Me.DisplayOptions.strHorFromDate = Me.DisplayOptions.strHorToDate, "As On " & Me.DisplayOptions.strHorFromDate, "From : " & Me.DisplayOptions.strHorFromDate & " To : " & _
                 Me.DisplayOptions.strHorToDate)
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Bank Reconciliation"
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub


    ''' <summary>
    ''' With no options supplied, a fresh ParamDayBook is used.
    ''' </summary>
    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        SetParam1(New ParamDayBook With {.FromDate = New Date(Today.Year, 1, 1), .ToDate = Today})
    End Sub

    Public Sub SetParam1(ByVal Options As Object) Implements IReportForm.SetParam
        ' Makes the next RefreshReport rebuild the grid.
        Change = True
        ' With Option Strict Off this converts at run time and throws InvalidCastException unless
        ' Options is a ParamDayBook.
        Me.DisplayOptions = Options
        Me.DisplayOptions.strHorReportName = "Bank Reconciliation"
        '! Added to retrieve Cost Center data in Report Customization
        gDefCostCenter = Me.DisplayOptions.strCostCenterID
        strLedgerXml = DisplayOptions.strLedgerXML
        gDefCurrency = Me.DisplayOptions.DefCurrency
        strTransFilterXml = DisplayOptions.strTransFilterXml
        VoucherData = GetBankVouchers()
    End Sub

    ''' <summary>
    ''' The bank ledger's lines (DayBookAccKey; else the first ledger of the Bank Accounts group) on
    ''' the vouchers of the period, oldest first: the other ledger, cheque number, bank date (as saved from the grid), the
    ''' amount the bank was debited or credited; StoredOpening becomes the bank's balance before the period (with its opening balance).
    ''' </summary>
    Private Function GetBankVouchers() As Collection.DayBook.VoucherData
        Dim db As New DBMisc()
        Dim ledgerID As Object = If(IsNumeric(DisplayOptions.DayBookAccKey), DisplayOptions.DayBookAccKey,
            db.ExecuteQueryReturnField("SELECT TOP 1 l.ID FROM LEDGER l INNER JOIN [Group] g ON g.GroupID = l.ParentID WHERE g.Name = @p0 ORDER BY l.Name", "Bank Accounts"))
        Dim data As New Collection.DayBook.VoucherData With {.VoucherRows = New Collection.DayBook.VoucherRowCollection}
        If ledgerID Is Nothing OrElse IsDBNull(ledgerID) Then Return data
        StoredOpening = CDec(db.ExecuteQueryReturnField("SELECT ISNULL(SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END), 0) FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID WHERE v.IsCancelled = 0 AND a.LedgerID = @p0 AND v.VoucherDate < @p1", CInt(ledgerID), DisplayOptions.StartDate))
        Dim dt As DataTable = db.GetDataTableSQL(
            "SELECT v.VouchersID, v.VoucherDate, v.EntityType, v.ChequeNumber, v.BankDate, a.DeemedPositive, a.Amount, " &
            "(SELECT TOP 1 l.Name FROM AccountingAllocations o INNER JOIN LEDGER l ON l.ID = o.LedgerID WHERE o.VouchersID = v.VouchersID AND o.LedgerID <> a.LedgerID) AS Particulars " &
            "FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID " &
            "WHERE v.IsCancelled = 0 AND a.LedgerID = @p0 AND v.VoucherDate >= @p1 AND v.VoucherDate <= @p2 ORDER BY v.VoucherDate, v.VouchersID",
            CInt(ledgerID), DisplayOptions.StartDate, DisplayOptions.EndDate)
        For Each r As DataRow In dt.Rows
            Dim vr As New Collection.DayBook.VoucherRow With {.ID = CInt(r("VouchersID")), .Date_Renamed = CDate(r("VoucherDate")), .Ledgername = r("Particulars").ToString(), .Vchtype = r("EntityType").ToString(), .ChequeNo = r("ChequeNumber").ToString(), .BankDate = If(IsDBNull(r("BankDate")), "", CDate(r("BankDate")).ToString(gDateFormat))}
            If CBool(r("DeemedPositive")) Then vr.Debit = CDec(r("Amount")) Else vr.Credit = CDec(r("Amount"))
            data.VoucherRows.Add(vr)
        Next
        Return data
    End Function

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Me.DisplayOptions.strWindowID
    End Function

    Private Sub frmBankReconcilation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' VB array bounds are upper indices, so (2) allocates three button slots and (1)
            ' allocates two.
            Me.GridControl1.GridHScrollBar.Buttons = New Syncfusion.Windows.Forms.ScrollBarButton(2) {}
            Me.GridControl1.GridVScrollBar.Buttons = New Syncfusion.Windows.Forms.ScrollBarButton(1) {}
            Me.GridControl1.ParentForm = Me
            Me.GridControl1.LastCol = 9
            ' Indices 0-4 are paired with columns 1-5, and 6-8 with 7-9. Index 5 and column 6,
            ' ECOL.Column_Blank, are left out.
            Me.GridControl1.TextMatrix(0, 0) = 1
            Me.GridControl1.TextMatrix(0, 1) = 2
            Me.GridControl1.TextMatrix(0, 2) = 3
            Me.GridControl1.TextMatrix(0, 3) = 4
            Me.GridControl1.TextMatrix(0, 4) = 5
            Me.GridControl1.TextMatrix(0, 6) = 7
            Me.GridControl1.TextMatrix(0, 7) = 8
            Me.GridControl1.TextMatrix(0, 8) = 9

        Catch ex As Exception
        End Try

    End Sub

#End Region
#Region "Overrides Methods"


#End Region

    Private Sub GridControl1_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles GridControl1.CellDoubleClick

    End Sub

    Private Sub frmBankReconcilation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter always triggers Save. During a cell edit, focus first moves on through
        ' LoadNextControl before the save runs.
        If e.KeyCode = Keys.Enter Then
            If Me.GridControl1.IsInEditMode Then
                LoadNextControl(Me.GridControl1)
                e.Handled = True
                Me.cmdSave.PerformClick()
            Else
                Me.cmdSave.PerformClick()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub GridControl1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        'Validation
        Me.ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub
    Private Sub GridControl1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        'Validation
        With CType(Me.GridControl1, Syncfusion.Windows.Forms.Grid.GridControl)
            Select Case colIndex
                Case ECOL.Cheque_No
                Case ECOL.Bank_Date
            End Select
        End With
    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
    End Sub

    Private Sub GridControl1_LeftColChanged(ByVal sender As System.Object, ByVal e As GridRowColIndexChangedEventArgs) Handles GridControl1.LeftColChanged
        ' Keeps the grdGT strip scrolled horizontally with the main grid.
        Me.grdGT.LeftColIndex = Me.GridControl1.LeftColIndex
    End Sub


    Private Sub GrdGt_LeftColChanged(ByVal sender As System.Object, ByVal e As GridRowColIndexChangedEventArgs)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' ColStart(ColCount + 1) is the x position just past grdGT's last column. The width beyond
        ' it, less 20, is spread: half to column 6 and a quarter to column 7. Example: a panel of
        ' 888 with grdGT ending at 668 leaves 200, giving widths 112 and 67. Odd halves are
        ' rounded to even when the Double is stored.
        If Panel1.Width > grdGT.ColStart(grdGT.ColCount + 1) Then
            GridControl1.ColWidth(ECOL.Column_Blank) = 12 + (((Panel1.Width - grdGT.ColStart(grdGT.ColCount + 1)) - 20) / 2)
            GridControl1.ColWidth(ECOL.Column_Blank + 1) = 17 + (((Panel1.Width - grdGT.ColStart(grdGT.ColCount + 1)) - 20) / 4)

        End If
        Call SaveData()
    End Sub

    Private Sub GridControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Resize
    End Sub

    Protected Overrides Function GetXML() As String
        Return Nothing
    End Function
End Class
