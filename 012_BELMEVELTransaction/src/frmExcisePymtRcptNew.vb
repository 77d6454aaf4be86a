' Enters, shows and deletes excise receipt vouchers. A party ledger is picked from the
' current-asset and loans-and-advances ledgers, and each grid line names a duty ledger with an
' amount and a description. LoadVoucher refreshes the ledger tables, grid and combos before
' FillVouchersData fills them from the saved rows. Save rebuilds the GeneralVoucher from the
' screen and writes the first line, the master and the party's line in one transaction;
' AfterMasterSave2 writes the lines after those. IsLoadCompleted, read through IsInEditMode, holds
' back cell validation, the balance label and saving until a load has finished.
Imports Landevel.VBA
Imports DAL.DBAccess
Imports System.Data.SqlClient
Imports DRADEREL
Imports Syncfusion.Grid
Imports System.ComponentModel
Imports Landevel.UI
Imports BELMEVEL.UI.Controls
Imports BELMEVEL.DBAccess
Imports BELMEVEL.Common
Imports BELMEVEL.Constants
Imports Syncfusion.Windows.Forms.Grid

Public Class frmExcisePymtRcptNew
    Inherits frmVoucherBase
    Implements ITransaction
    Implements ITrackFeatures
    Implements IWindowID

    ''' <summary>
    ''' Rebuilt from scratch by FillVouchersData and by each Save. Allocation 0 is the party and the
    ''' later entries are the grid lines in row order, which Save and AfterMasterSave2 rely on when
    ''' they pick entries by index.
    ''' </summary>
    Private Voucher As DRADEREL.GeneralVoucher

    ''' <summary>
    ''' The date last seen by DTP_VoucherDate_Validating; in Add mode a new number is fetched only
    ''' when the picker's date differs from it.
    ''' </summary>
    Private voucherDate As Date
    ''' <summary>
    ''' First grid row that holds a line; row 0 holds the column captions set by InitializeGrid.
    ''' </summary>
    Private Const iStartRow As Integer = 1

    Private Const DefaultRows As Integer = 2

    Private VDP As IVoucherDataProvider = Nothing
    Private colWidthIndexer As ArrayList
    ''' <summary>Guess: the side the ledger's balance stands on; duty and party ledgers here are debit-natured.</summary>
    Private Function GetLedgerType(ByVal ledgerID As Integer) As eLedgerType
        Return eLedgerType.Debit
    End Function

    ''' <summary>Set by the designer: the side panel hides itself when not in use.</summary>
    Private AutoHidePanel1 As Boolean

    ''' <summary>An amount of nothing.</summary>
    Private Const NIL As Decimal = 0
    ''' <summary>The kind of voucher the screen enters.</summary>
    Private VoucherType As VoucherTypes

    ''' <summary>Ledgers (ID, Name) under the groups of the given group types or their sub-groups: Current the current assets
    ''' (cash, bank), Advices the loans and advances, the duty kinds the duties and taxes.</summary>
    Private Function GetLedgerListByGroupType1(ByVal groupTypes As Integer()) As DataTable
        ' Each type maps to one group name, and any type other than Current or Advices maps to
        ' "Duties & Taxes". For the six duty types this leaves a single name after Distinct.
        Dim groups As String() = groupTypes.Select(Function(t) If(t = eGroupType.Current, "Current Assets", If(t = eGroupType.Advices, "Loans & Advances (Asset)", "Duties & Taxes"))).Distinct().ToArray()
        ' One placeholder per distinct name: a single name gives "@p0", and two names give "@p0,
        ' @p1".
        Dim names As String = String.Join(", ", groups.Select(Function(g, i) "@p" & i))
        ' The same placeholders appear twice, matching ledgers whose parent is a named group or a
        ' direct child of one. A group two levels down does not match.
        Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER WHERE COALESCE(ParentID, 0) IN (SELECT GroupID FROM [Group] WHERE Name IN (" & names & ") OR ParentID IN (SELECT GroupID FROM [Group] WHERE Name IN (" & names & "))) ORDER BY Name", groups)
    End Function

    ''' <summary>The screen takes entries once it has loaded (the base's edit mode is a saved voucher's).</summary>
    Private Shadows ReadOnly Property IsInEditMode() As Boolean
        Get
            Return IsLoadCompleted
        End Get
    End Property

    ''' <summary>An amount with Dr or Cr after it: positive is the ledger's own side (debit for debit-natured ledgers).</summary>
    Private Function ReturnAmountwithDrCr(ByVal amount As Decimal, ByVal ledgerType As eLedgerType) As String
        ' Positive amounts fall on the ledger's own side. For -1500 on a debit ledger, (False) =
        ' (True) is False, so the result is "1,500.00 Cr"; a zero shows as Dr on a debit ledger.
        Dim isDebit As Boolean = (amount >= 0) = (ledgerType = eLedgerType.Debit)
        Return Math.Abs(amount).ToString("#,##0.00") & If(isDebit, " Dr", " Cr")
    End Function

    ''' <summary>Moves the focus into the grid, on the given cell.</summary>
    Private Sub SetFocusOnGrid(ByVal sender As Object, ByVal e As EventArgs, ByVal row As Integer, ByVal col As Integer)
        Me.grd.Focus()
        ' The cell moves only when row and column lie within the grid's counts; otherwise the
        ' focus lands wherever the grid keeps it.
        If row <= Me.grd.RowCount AndAlso col <= Me.grd.ColCount Then Me.grd.CurrentCell.MoveTo(row, col)
    End Sub

    ''' <summary>Gives the columns from startCol on the widths the header cells ask for (ColWidth).</summary>
    Private Sub SetGridColumnWidth(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal startCol As Integer)
        For c As Integer = startCol To grid.ColCount
            ' Header cells with no positive ColWidth leave their column at its current width.
            If grid(0, c).ColWidth > 0 Then grid.ColWidths(c) = grid(0, c).ColWidth
        Next
    End Sub

    ''' <summary>Total width of the columns from startCol on.</summary>
    Private Function GetTotalColumnWidthOfGrid(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal startCol As Integer) As Integer
        Dim w As Integer = 0
        For c As Integer = startCol To grid.ColCount
            w += grid.ColWidths(c)
        Next
        Return w
    End Function

    ''' <summary>The widths of the columns from startCol on, in order (to share the grid's width by).</summary>
    Private Function GetGridColumnWidthInfo(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal startCol As Integer) As ArrayList
        Dim l As New ArrayList
        For c As Integer = startCol To grid.ColCount
            l.Add(grid.ColWidths(c))
        Next
        Return l
    End Function
    Private dtLedgers As DataTable
    Private dtEOLLedgers As DataTable

    ''' <summary>
    ''' Column 0 shows the row number. Particulars, ExtraData and Amount are columns 1, 2 and 3 of
    ''' the five the grid is given.
    ''' </summary>
    Private Enum eCol
        Particulars = 1
        ExtraData = eCol.Particulars + 1
        Amount = eCol.ExtraData + 1
    End Enum

#Region "Constructor"
    ''' <summary>
    ''' Opens on a new voucher: LoadVoucher(0) shows the next number for the type. VoucherType must
    ''' be set before LoadVoucher, because InitializeGrid picks the column captions from it.
    ''' </summary>
    Public Sub New(ByVal abbr As String, ByVal useForExciseManufacturing As Boolean)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        FormID = 304

        WindowTitle = "Excise Payment Receipt"
        GroupList = New String() {"Excise Receipts"}

        ListSP = "spGetAllGeneralVouchers"
        ' An upper bound of 2 gives three filters: the two ends of the date range and the voucher
        ' type for the list's stored procedure.
        ListSPParams = New FilterParam(2) {}
        ListSPParams(0) = New FilterParam("@FromDate", SqlDbType.DateTime)
        ListSPParams(1) = New FilterParam("@ToDate", SqlDbType.DateTime)
        ListSPParams(2) = New FilterParam("@VoucherTypeID", SqlDbType.Int)

        ListColumns = "VouchersID##" & WindowTitle & " ID*5*0*5*c*2,Name*20,25,50,200*0*0,Entry Date#Entry_Date*12*1**c*8,Narration*20,25,50,200*0*0,Amount#Amount*10*2**r*" & DecimalPlaces.Amount

        Me.AutoNumber = True
        Me.VoucherType = VoucherTypes.ExciseReceipts

        LoadVoucher(0)
        Me.Text = "Excise Payment Receipt"

    End Sub

    ''' <summary>
    ''' Opens the saved voucher with the given ID. The setup otherwise matches the other constructor
    ''' step for step, so a change to one belongs in both.
    ''' </summary>
    Public Sub New(ByVal iVouchersID As Integer, ByVal bIsMemorizedDocument As Boolean)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        FormID = 304

        WindowTitle = "Excise Payment Receipt"
        GroupList = New String() {"Excise Receipts"}

        ListSP = "spGetAllGeneralVouchers"
        ListSPParams = New FilterParam(2) {}
        ListSPParams(0) = New FilterParam("@FromDate", SqlDbType.DateTime)
        ListSPParams(1) = New FilterParam("@ToDate", SqlDbType.DateTime)
        ListSPParams(2) = New FilterParam("@VoucherTypeID", SqlDbType.Int)

        ListColumns = "VouchersID##" & WindowTitle & " ID*5*0*5*c*2,Name*20,25,50,200*0*0,Entry Date#Entry_Date*12*1**c*8,Narration*20,25,50,200*0*0,Amount#Amount*10*2**r*" & DecimalPlaces.Amount

        Me.AutoNumber = True
        Me.VoucherType = VoucherTypes.ExciseReceipts

        LoadVoucher(iVouchersID)
        Me.Text = "Excise Payment Receipt"

    End Sub

#End Region

    ''' <summary>
    ''' Puts a blank line at iRow: empty Particulars and description, an amount of 0.00, ledger 0,
    ''' and a combo box for the account. The grid is then cut or grown so that iRow is its last
    ''' line.
    ''' </summary>
    Private Sub AddNewRow(ByVal iRow As Integer, Optional ByVal AA As DRADEREL.AccountingAllocation = Nothing)
        Dim iCols As Integer
        Dim objValue As Object = DBNull.Value

        If Me.Disposing = True OrElse Me.IsDisposed Then
            Exit Sub
        End If

        ' With only the caption row present, the grid grows first and the line lands one row
        ' lower. For example, AddNewRow(0) fills row 1.
        If grd.RowCount = 1 Then
            Me.grd.RowCount = 2
            iRow += 1
        End If

        For iCols = 0 To grd.ColCount
            grd.Item(iRow, iCols) = New GridControlCell()
            grd.Item(iRow, iCols).Value = objValue
        Next

        grd.Item(iRow, 0).CellVDF = -2030726912
        grd.Item(iRow, 0).CellFGC = -2147483640
        grd.Item(iRow, 0).CellBKC = -2147483643
        ' The shown number is iRow - 1, the same numbering UpdateGridWithNewDataTable writes into
        ' column 0.
        grd.Item(iRow, 0).Value = iRow - 1

        grd.Item(iRow, eCol.Particulars).Value = ""
        grd.Item(iRow, eCol.Amount).Value = "0.00"

        grd.Item(iRow, eCol.ExtraData).Value = ""

        grd.Item(iRow, eCol.Particulars).AccountingLedgerID = 0
        grd.Item(iRow, eCol.Amount).Amount = 0

        grd.Item(iRow, 0).CellType = "Text"

        grd.Item(iRow, eCol.Particulars).CellType = "ComboBox"

        grd.Item(iRow, eCol.Amount).CellValueType = 1
        grd.Item(iRow, eCol.Amount).RightToLeft = True

        grd.RowCount = iRow + 1

    End Sub


    ''' <summary>
    ''' Writes the lines from the second one on, once the master, the first line and the party's
    ''' line exist. e.AccountingAllocationID is the party's allocation, which Save passes in its
    ''' MasterSaveEventArgs. If the save failed, nothing is written.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        Dim bAllFound As Boolean = True

        If e.Success = False Then Exit Sub


        Dim oVoucher As DRADEREL.GeneralVoucher = Nothing

        oVoucher = Me.Voucher
        With oVoucher


            Dim iOtherAALID As Integer

            ' Index 0 is the party and index 1 was written by Save, so the loop starts at 2. With
            ' one or no line it does not run.
            For i As Integer = 2 To .AccountingAllocations.Count - 1
                BeginTrans()
                iOtherAALID = InsertAccountingAllocations(Voucher.VoucherTypeID, e.VouchersID, e.VoucherDate, .AccountingAllocations(i).AccountingLedgerID, _
                                            .AccountingAllocations(i).Amount, e.AccountingAllocationID, .AccountingAllocations(i).Narration, _
                                            .AccountingAllocations(i).AccrualDate, .AccountingAllocations(i).InstrumentNo, .AccountingAllocations(i).InstrumentDate, , , , e.ChqNo)

                ' Runs once per line, so the excise position row of the party's allocation ends up
                ' naming the last line written.
                Me.ExecuteNonQueryInTrans("UPDATE tTransactionsExcisePosition SET OtherAccountingAllocationID = " & iOtherAALID & " WHERE AccountingAllocationID = " & e.AccountingAllocationID)

                CommitTrans()

                Dim iI As Integer = i
                ' Written after that line's transaction has committed. Any failure is only
                ' flagged, and one message covers all of them after the loop.
                If Not InsertVoucherDebitCreditDetails(VoucherTypeID, .AccountingAllocations(0).AccountingLedgerID, .AccountingAllocations(iI).AccountingLedgerID, .AccountingAllocations(iI).Amount, iOtherAALID, e.AccountingAllocationID) Then bAllFound = False

            Next

        End With

        If bAllFound = False Then
            HandleError(0, "Problem while saving debit credit info")
        End If

    End Sub

    Private Sub BeforeLoad()

        ' The ledger tables must be filled before the grid and the party combo, and the combo must
        ' be filled before FillVouchersData selects the party in it.
        FillLedgerDataTable()
        InitializeGrid()
        PopulatePartyLedgerCombo()
        PopulateArrearsCombo()

    End Sub

    Private Sub CheckCashBankLedgerUsedProperly()
        Dim i As Integer

        For i = 2 To iStartRow + 1

            If IsDBNull(grd.Item(i, eCol.Particulars).Value) = True OrElse Convert.ToString(grd.Item(i, eCol.Particulars).Value) = "" OrElse grd.Item(i, eCol.Particulars).Value.ToString() = "0" Then Exit For

        Next

        Dim biStartRow As Integer = i - 1


        'Optional - feature desired by some users -- not necessary to say no when you have a choice

        Dim Ans As Integer
        Ans = MessageBox.Show(Me, "Do you want to enter the Optional Counterfoil Number for the entries?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Ans = vbNo Then
            Exit Sub
        End If

    End Sub

    Protected Overrides Sub Delete()
        ' The later vouchers of the type close up their numbers, as the payment window's delete does.
        Using numbering As New Global.BELMEVEL.NumberingVoucher()
            numbering.ReNumberVoucherWhenVoucherDeleted(VouchersID)
        End Using
        ' The procedure runs after the renumbering. With an empty Finally, an exception from it
        ' still reaches the caller, and MyBase.Delete and the reload are then skipped.
        Try
            DAL.DBAccess.ExecuteNonQuery("dbo.spDeleteExcisePyt @VouchersID = " & VouchersID)
        Finally
        End Try

        MyBase.Delete()
        ' The screen goes on to a new voucher.
        LoadVoucher(0)
    End Sub

    Private Sub DisplayNewVoucherNumber()

        ' The number depends on the picked date and on VoucherTypeID, which InitializeGrid sets
        ' before FillVouchersData calls this.
        Me.txtVoucherNo.Text = Me.GetNewVoucherNumber(Me.DTP_VoucherDate.Value.Date, Me.VoucherTypeID)

    End Sub

    Public Sub EmptyFill() Implements ITransaction.EmptyFill

        Dim AB As AccountBook

        ' Amount + 1 is 4, passed along with the data provider's start row.
        Me.grd.EmptyFill(Me.VDP.StartRow, eCol.Amount + 1)
        AB = GetAccountBookInfoObject(Me.AccountBookIDs(0), Me.FormID, Me.ActiveMDIChild)

        ' The duty-take date is cleared too; Save passes it as the first line's accrual date.
        Me.dtpDutyTakeDate.Value = Nothing

    End Sub
    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

        Me.CheckChequeFeaturePositionForVoucherType(Me.VoucherType)

    End Sub

    Private Sub FillLedgerDataTable()
        BeginTrans()
        ' Party ledgers, used by the party combo.
        dtLedgers = GetLedgerListByGroupType1(New Integer(1) {eGroupType.Current, eGroupType.Advices})
        ' Duty ledgers. Lines are matched against these by name, both when a cell is validated and
        ' when the voucher is built.
        dtEOLLedgers = GetLedgerListByGroupType1(New Integer(5) {eGroupType.BasicCustomDuty, eGroupType.AdditionalCustomDuty, _
                                                           eGroupType.EducationCess, eGroupType.AdditionalDuty, eGroupType.AdhocCustomDuty, _
                                                           eGroupType.HigherEducationCess})
        CommitTrans()

    End Sub

    ''' <summary>Shows the saved voucher (number, date, narration, the party's Dr line and the duty lines), or a new one's number.</summary>
    Private Sub FillVouchersData(ByVal iVouchersID As Integer)
        Dim db As New Global.BELMEVEL.DBMisc()
        Me.Voucher = New DRADEREL.GeneralVoucher()
        ' A new voucher starts on StartDateTime with the next number for that date. For a saved
        ' one, the query below overwrites the number, date and narration.
        If iVouchersID = 0 Then
            DTP_VoucherDate.Value = StartDateTime
            DisplayNewVoucherNumber()
        End If
        For Each r As DataRow In db.GetDataTableSQL("SELECT VoucherNumber, VoucherDate, Narration FROM Vouchers WHERE VouchersID = @p0", iVouchersID).Rows
            txtVoucherNo.Text = r(0) & "" : DTP_VoucherDate.Value = CDate(r(1)) : txt_Narration.Text = r(2) & ""
        Next
        For Each r As DataRow In db.GetDataTableSQL("SELECT a.LedgerID, l.Name, a.Amount, a.Narration, a.DeemedPositive FROM AccountingAllocations a INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE a.VouchersID = @p0 ORDER BY a.AccountingAllocationsID", iVouchersID).Rows
            ' A DeemedPositive row is the party's own line and only selects the party. If there
            ' are several, the last one read stays selected.
            If CBool(r(4)) Then
                Cbo_PartyLedgerList.ItemDataLong = CInt(r(0))
            Else
                ' The ORDER BY keeps the lines in entry order. Amounts are rounded to two places,
                ' so 1234.567 shows as 1234.57.
                Voucher.LIST_ACCOUNTINGALLOCATIONS.Add(New DRADEREL.AccountingAllocation With {.AccountingLedgerID = CInt(r(0)), .LedgerName = CStr(r(1)), .Amount = Math.Round(CDec(r(2)), 2), .Narration = r(3) & ""})
            End If
        Next
        UpdateGridWithNewDataTable()
    End Sub


    '***********************************************************************
    'Purpose : Fetching accounting allocation details from Row
    'Input   : Row
    'Return  : AccountingAllocation object
    '***********************************************************************
    Private Function GetAccountingAllocationObject(ByVal iRow As Integer) As DRADEREL.AccountingAllocation

        On Error GoTo Err_Handler

        Dim oAA As DRADEREL.AccountingAllocation = Nothing
        ' A quote in the name is doubled for DataTable.Select, so Cess 'A' is searched as Cess
        ' ''A''. A blank row or a name that is not a duty ledger finds nothing, and the function
        ' returns Nothing.
        Dim found As DataRow() = dtEOLLedgers.Select("Name = '" & grd.Item(iRow, eCol.Particulars).Text.Trim().Replace("'", "''") & "'")

        ' Commas are stripped before Val, so "1,234.50" gives 1234.5, and text that is not a
        ' number gives 0.
        If found.Length > 0 Then oAA = New DRADEREL.AccountingAllocation With {.AccountingLedgerID = CInt(found(0)("ID")), .LedgerName = CStr(found(0)("Name")), _
            .Amount = CDec(Val(grd.Item(iRow, eCol.Amount).Text.Replace(",", ""))), .Narration = grd.Item(iRow, eCol.ExtraData).Text}

        Return oAA

Cleanup:

        Exit Function

Err_Handler:

        ' After the message, Resume Cleanup leaves the function with Nothing, the default return
        ' value.
        HandleError(Err.Number, "GetAccountingAllocationObject(" & iRow & ")" & vbNewLine & vbNewLine & Err.Description, Err.Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Resume Cleanup

    End Function

    Private Function GetLedgerCurrenctBalane(ByVal AA As DRADEREL.AccountingAllocation) As String
        Dim ledgerType As eLedgerType = Me.GetLedgerType(AA.AccountingLedgerID)

        ' GetLedgerType gives Debit for every ledger, so the sign alone decides the side: 3800
        ' shows "3,800.00 Dr" and -250 shows "250.00 Cr".
        Return ReturnAmountwithDrCr(AA.PreviousBalance, ledgerType)
    End Function

    Private Function GetPartyLedgerObject() As DRADEREL.AccountingAllocation
        Dim oAA As New DRADEREL.AccountingAllocation
        Dim ledgerID As Integer

        ' Returns Nothing outside edit mode or with no selection, so callers must check for
        ' Nothing. Only the ledger ID and its balance before this voucher (opening balance and the
        ' other vouchers' lines up to its date, Dr positive) are set on the returned object.
        If Not Me.IsInEditMode Then Return Nothing

        If Me.Cbo_PartyLedgerList.SelectedIndex >= 0 Then

            ledgerID = Cbo_PartyLedgerList.ItemDataLong

            With oAA
                .AccountingLedgerID = ledgerID
                ' For example, earlier lines of 5000 DeemedPositive and 1200 not give 5000 - 1200
                ' = 3800. ISNULL turns "no lines" into 0.
                .PreviousBalance = CDec(New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT ISNULL(SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END), 0) FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID WHERE v.IsCancelled = 0 AND a.LedgerID = @p0 AND v.VoucherDate <= @p1 AND a.VouchersID <> @p2", ledgerID, Me.DTP_VoucherDate.Value.Date, Me.VouchersID))
            End With

            Return oAA
        End If

        Return Nothing

    End Function

    Private Function GetPLASRNo() As Integer

        ' The text becomes an Integer through implicit conversion.
        Return txtPLASrNo.Text

    End Function

    Private Sub GetVoucherObject()

        Voucher.VoucherTypeID = VoucherTypeID
        Voucher.VoucherNumber = CheckAndReturnDBNullValue(Me.txtVoucherNo.Text, BaseDBDataTypes.SqlString)
        Voucher.VoucherDate = Me.DTP_VoucherDate.Value.ToShortDateString

        Voucher.InstrumentNo = CheckAndReturnDBNullValue(Me.txtChequeNo.Text, BaseDBDataTypes.SqlString)
        Voucher.InstrumentDate = CheckAndReturnDBNullValue(Me.dtpCheque.Value.Date, BaseDBDataTypes.SqlDate)

        Voucher.Narration = Me.txt_Narration.Text.Trim

        ' Allocation 0 is the party (a ledger of 0 when none is chosen), then the grid's lines with an amount.
        Voucher.LIST_ACCOUNTINGALLOCATIONS.Add(If(GetPartyLedgerObject(), New DRADEREL.AccountingAllocation))
        ' The loop runs from row 1 through RowCount inclusive.
        For r As Integer = iStartRow To grd.RowCount
            Dim oAA As DRADEREL.AccountingAllocation = GetAccountingAllocationObject(r)
            ' Rows that name no duty ledger or carry a zero amount are skipped, so the trailing
            ' blank row adds nothing.
            If oAA IsNot Nothing AndAlso oAA.Amount <> 0 Then Voucher.LIST_ACCOUNTINGALLOCATIONS.Add(oAA)
        Next

    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

        ' FormID 304 comes back as the string "304".
        Return FormID

    End Function

    Private Sub InitializeGrid()
        Dim colStyle As GridTextBoxColumn
        Dim iStartCol As Integer = 1
        Dim i As Integer

        If Me.Disposing = True OrElse Me.IsDisposed Then
            Exit Sub
        End If

        SetVisibilityOfControls()

        ' Set here so the number that FillVouchersData fetches later is for this voucher type.
        VoucherTypeID = VoucherTypes.ExciseReceipts

        ' Five columns, of which only 1 to 3 get captions and widths below.
        Me.grd.ColCount = 5
        Me.grd.Base.ColCount = 5

        Me.grd.Item(0, eCol.Particulars).CellType = "TextBox"
        Me.grd.Item(0, eCol.Particulars).CellBKC = ColorConstants.ColumnHeaderCaption

        Me.grd.Item(0, eCol.ExtraData).CellType = "ComboBox"

        Me.grd.Item(0, eCol.Amount).CellBKC = ColorConstants.ColumnHeaderCaption
        Me.grd.Item(0, eCol.Amount).ReadOnly = True

        ' These widths are kept on the header cells, and SetGridColumnWidth copies them to the
        ' columns on every resize.
        Me.grd.Item(0, eCol.Particulars).ColWidth = 227
        Me.grd.Item(0, eCol.ExtraData).ColWidth = 221

        Me.grd.Item(0, eCol.Amount).ColWidth = 210


        ' Both constructors set ExciseReceipts, so the first branch supplies the captions.
        Select Case Me.VoucherType
            Case VoucherTypes.ExciseReceipts
                grd.Item(0, eCol.Particulars).Value = "A-IV Account"
                grd.Item(0, eCol.ExtraData).Value = "Description"

            Case Else
                grd.Item(0, eCol.Particulars).Value = "Accounts"
                grd.Item(0, eCol.ExtraData).Value = ""

        End Select

        grd.Item(0, eCol.Amount).Value = "Amount"

        grd.RowCount = 2

        ' Applies the header widths and gives column 1 whatever width is left over.
        ResizeGridsForView(iStartCol, grd, 1)
        colWidthIndexer = Me.GetGridColumnWidthInfo(grd, iStartCol)
    End Sub

    Protected Overrides Sub LoadVoucher(ByVal VouchersID As Integer)

        Cursor = Cursors.WaitCursor

        BeforeLoad()

        MyBase.LoadVoucher(VouchersID)

        FillVouchersData(VouchersID)

        If VouchersID > 0 Then
            ' Only for a saved voucher: this shows the weekday label. A number is fetched only in
            ' Add mode.
            Me.DTP_VoucherDate_Validating(Me.DTP_VoucherDate, New CancelEventArgs)
        End If

        Me.ProgressMessage = "Populating grid ( " & Me.FormID & " )"

        Me.ShowTotal()

        Me.ProgressMessage = "Populated grid ( " & Me.FormID & " )"

        ' From here, IsInEditMode is True. The combo's change events raised while the data was
        ' being filled returned early, so the balance label is set once by the call below.
        Me.IsLoadCompleted = True
        ' The party's balance label, for the voucher shown.
        Cbo_PartyLedgerList_SelectedIndexChanged(Cbo_PartyLedgerList, EventArgs.Empty)

        Me.VoucherTypePreviousNarration()

        ' Focus starts on row 1's account cell.
        SetFocusOnGrid(txt_Narration, New EventArgs, 1, CInt(eCol.Particulars))

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub PopulateArrearsCombo()
        Const strCombo As String = "27165,Arrears##27166,Advance##27602,Arrear Excise Duty (C.Cess)"
        ' Cleared because BeforeLoad runs on every LoadVoucher, including the reload after Delete,
        ' and items would otherwise pile up.
        cmbArrears.Clear()
        cmbArrears.AddItems(strCombo)
    End Sub

    Private Sub PopulateExciseDutyAdjustmentTypeCombo()

    End Sub

    Private Sub PopulatePartyLedgerCombo()
        Cbo_PartyLedgerList.PopulateFromDataTable(dtLedgers, "ID", "Name")
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        ' Returns False without calling the base, so this form handles no command keys here.
        Return False
    End Function

    Private Sub ResizeGridsForView(ByVal iStartCol As Integer, ByVal grd As Syncfusion.Windows.Forms.Grid.GridControl, ByVal adjustFreeWidthInCol As Integer)

        Dim freeWidth As Integer

        SetGridColumnWidth(Me.grd, iStartCol)

        ' For example, a grid 900 wide whose columns from iStartCol total 800 leaves 900 - 800 -
        ' 22 = 78. A negative result narrows the column.
        freeWidth = Me.grd.Width - GetTotalColumnWidthOfGrid(Me.grd, iStartCol) - 22

        ' The leftover goes to column adjustFreeWidthInCol. SetGridColumnWidth resets that column
        ' from its header first, so repeated resizes do not pile width onto it.
        Me.grd.Base.ColWidths(adjustFreeWidthInCol) += freeWidth

    End Sub

    Protected Overrides Sub Save()

        ' Nothing is saved until a load has finished.
        If Me.IsLoadCompleted = False Then Exit Sub

        Me.Validate()

        ' Pending cell edits are committed before the form is checked, so the grid's text is
        ' current when the voucher is built.
        Me.EndEdit()

        If Me.IsFormValidated = False OrElse Me.ValidateForm() = False Then Exit Sub

        ' Shows a Yes/No question; Save goes on whichever answer is given.
        CheckCashBankLedgerUsedProperly()

        VoucherTypeID = VoucherTypes.ExciseReceipts

        ' A fresh object, so lines from an earlier load or save are not carried over.
        Me.Voucher = New DRADEREL.GeneralVoucher()

        Me.GetVoucherObject()

        ' Call upon the overriden AutoNumberOK property of frmVoucherBase

        If AutoNumberOK = True Then
            ' The voucher keeps the number already shown, and the box moves on to the next one.
            Me.Voucher.VoucherNumber = Me.txtVoucherNo.Text
            Me.DisplayNewVoucherNumber()
        End If

        Me.Voucher.VoucherTypeID = Me.VoucherTypeID

        'Insert Master Detail & Details Detail

        Dim iParentAALID As Integer = 0, iOtherAALID As Integer

        ' iParentAALID holds the ledger ID of allocation 0. If no party ledger is set it stays 0
        ' and Save returns without writing anything, as it does with no line.
        iParentAALID = Voucher.AccountingAllocations(0).AccountingLedgerID

        ' For example, a party and lines of 1000 and 20 give three allocations and pass this
        ' check. With no party, or no line with an amount, nothing is written.
        If iParentAALID = 0 OrElse Voucher.AccountingAllocations.Count < 2 Then Exit Sub

        BeginTrans()
        ' The first line is written before the master, with voucher ID 0 and no parent, and its ID
        ' goes into the master record. It carries the duty-take date and the cheque number and
        ' date.
        iOtherAALID = InsertAccountingAllocations(Voucher.VoucherTypeID, 0, Me.DTP_VoucherDate.Value.Date, Voucher.AccountingAllocations(1).AccountingLedgerID, _
                                       Voucher.AccountingAllocations(1).Amount, 0, Voucher.AccountingAllocations(1).Narration, _
                                       Me.dtpDutyTakeDate.Value.Date, Me.txtChequeNo.Text, Me.dtpCheque.Value)

        ' The master records the first line's allocation, the party ledger ID, the number, the
        ' narration and the total.
        If Not Me.InsertVoucherMaster(Me.VoucherTypeID, Me.Voucher.VoucherDate, iOtherAALID, _
                                              iParentAALID, Me.Voucher.VoucherNumber, Narration:=Me.txt_Narration.Text, _
                                              TransactionAmount:=Me.Voucher.TotalAmount) Then
            HandleError(0, "Problem while adding voucher")
        End If

        ' The party's own line: Dr the total of the lines, which the lines after the first name as their parent.
        Dim iPartyAALID As Integer = InsertAccountingAllocations(Voucher.VoucherTypeID, Me.VouchersID, Me.DTP_VoucherDate.Value.Date, iParentAALID, _
                                       Voucher.TotalAmount, 0, Voucher.Narration, bDeemedPositive:=True)

        CommitTrans()
        Using numbering As New Global.BELMEVEL.NumberingVoucher()
            ' Renumbering runs after the commit.
            numbering.ReNumberVoucherWhenVoucherInsert(Me.VouchersID)
        End Using

        ' AfterMasterSave2 reads iPartyAALID from these args as e.AccountingAllocationID and uses
        ' it as the parent of the second and later lines.
        OnMasterSave(New MasterSaveEventArgs(Me.VouchersID, Me.ChequeNumber, Me.ChequeDate, Me.Voucher.VoucherDate, Me.txt_Narration.Text, Me.Voucher.TotalAmount) With {.AccountingAllocationID = iPartyAALID})
        ' The screen now stands for a new voucher (the next number shown), so a further Save adds one.
        Me.VouchersID = 0

    End Sub

    Private Sub SetVisibilityOfControls()

    End Sub

    Private Sub ShowTotal()

        Dim iTotalCols As Integer = 3
        Dim sLabel As String = ""
        Dim nAmount As Decimal = 0

    End Sub

    Private Sub UpdateGridWithNewDataTable()
        Dim i As Integer, decTotal As Decimal = 0
        Dim j As Integer

        ' The grid drops to the caption row first, so no rows from an earlier voucher are left
        ' behind.
        Me.grd.RowCount = 1
        Try
            Me.grd.RowCount = Me.Voucher.AccountingAllocations.Count

            For i = 0 To Me.Voucher.AccountingAllocations.Count - 1

                ShowTotal()

                For j = 0 To eCol.Amount

                    If grd.ColCount < j Then
                        Exit For
                    End If

                    Select Case j
                        Case 0
                            ' Allocation i goes to row i + 1, and column 0 shows i, the same
                            ' numbering AddNewRow uses.
                            grd.Item(i + 1, j).Value = i
                        Case eCol.Particulars
                            grd.Item(i + 1, j).Value = Me.Voucher.AccountingAllocations(i).AccountingLedgerName
                        Case eCol.Amount
                            grd.Item(i + 1, j).Value = Me.Voucher.AccountingAllocations(i).Amount
                            grd.Item(i + 1, j).CellValueType = 1
                        Case eCol.ExtraData
                            grd.Item(i + 1, j).Value = Me.Voucher.AccountingAllocations(i).Narration
                        Case Else
                            grd.Item(i + 1, j).Value = ""
                    End Select

                Next

                decTotal += Me.Voucher.AccountingAllocations(i).Amount

            Next

            ' RowCount is one past the last allocation's row, and the blank line goes there.
            Me.grd.RowCount = Voucher.AccountingAllocations.Count + 1

            ' Adding a Blank Row after the last line (with none, AddNewRow itself moves from 0 to row 1)
            AddNewRow(Voucher.AccountingAllocations.Count + Math.Sign(Voucher.AccountingAllocations.Count))

            Me.ShowTotal()
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>False for an A-IV account that is not a duty ledger; an amount on the last row opens a row after it.</summary>
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        ' A blank account is accepted. Any other text must match a duty ledger name exactly, after
        ' trimming and with quotes doubled.
        If dCol = eCol.Particulars AndAlso sValue.Trim() <> String.Empty AndAlso dtEOLLedgers.Select("Name = '" & sValue.Trim().Replace("'", "''") & "'").Length = 0 Then
            grd.Notify(Text, "No duty ledger of that name.", dRow, dCol)
            Return False
        End If
        ' A non-zero amount on the row equal to RowCount opens one more line. For example, with
        ' RowCount 4, typing 1,200 on row 4 calls AddNewRow(5), and RowCount becomes 6.
        If dCol = eCol.Amount AndAlso dRow = grd.RowCount AndAlso Val(sValue.Replace(",", "")) <> 0 Then AddNewRow(dRow + 1)
        Return True

    End Function


    Private Sub VoucherTypePreviousNarration()

        Try

            txt_Narration.Text = String.Empty

        Catch ex As Exception
        End Try

    End Sub
    Private Sub cbo_ExciseDutyAdjustmentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ExciseDutyAdjustmentType.SelectedIndexChanged
        ' The label repeats the adjustment type's text after a fixed prefix.
        lbl_EntryType.Text = "Party Type   Entry : " & Me.cbo_ExciseDutyAdjustmentType.Text
    End Sub

    Private Sub Cbo_PartyLedgerList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_PartyLedgerList.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter on the party combo sends the focus to the grid's caption row at column Amount
            ' + 1.
            SetFocusOnGrid(Cbo_PartyLedgerList, New EventArgs, 0, eCol.Amount + 1)
        End If

    End Sub

    Private Sub Cbo_PartyLedgerList_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_PartyLedgerList.Leave
        Dim AccOfParty As DRADEREL.AccountingAllocation = GetPartyLedgerObject()

        If AccOfParty Is Nothing Then Exit Sub

        If AccOfParty.Amount <= 0 Then
            With AccOfParty
                .Amount = NIL
            End With
        End If


    End Sub

    Private Sub Cbo_PartyLedgerList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_PartyLedgerList.SelectedIndexChanged
        ' Returns early while loading. LoadVoucher calls this once IsLoadCompleted is set.
        If Not Me.IsInEditMode Then Exit Sub

        With Me.Cbo_PartyLedgerList
            If .SelectedIndex >= 0 Then
                ' GetPartyLedgerObject runs the balance query each time the selection changes.
                lbl_PartyCurBalance.Text = Me.GetLedgerCurrenctBalane(GetPartyLedgerObject)
            Else
                lbl_PartyCurBalance.Text = ""
            End If
        End With

    End Sub

    Private Sub DTP_VoucherDate_Validating(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles DTP_VoucherDate.Validating
        Dim oldDayofWeek As String
        Dim Dtvalue As New DateTime
        Dim d As String


        Dtvalue = DTP_VoucherDate.Value


        d = (Dtvalue.DayOfWeek.ToString())
        ' The weekday name, as DayOfWeek.ToString gives it in English.
        lbl_DayofWeek.Text = d

        ' Validating the same date twice fetches no second number, because voucherDate already
        ' matches it.
        If FormEditMode = Editmode.Add Then
            'The following is done to prevent Load_Value from being spawned twice 
            'on Voucher selection and a work around
            If Not voucherDate = DTP_VoucherDate.Value Then
                DisplayNewVoucherNumber()
            End If
        End If
        voucherDate = DTP_VoucherDate.Value

    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown


    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.CurrentCellKeyDown

        If e.KeyValue = Keys.Enter Then

        End If

    End Sub

    Private Sub grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.Resize

        ' Spreads the new width again. Column 1 is reset from its header first, so the extra width
        ' does not grow with each resize.
        ResizeGridsForView(1, Me.grd, 1)

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell

        If Me.IsInEditMode Then
            ' Only after a load has finished. A refused cell keeps the cursor, and an accepted
            ' amount may open a new line.
            If ValidateGrid(rowIndex, colIndex, value, ID) Then
            Else
                ' A cell ValidateGrid refuses is marked validated and keeps the cursor.
                Me.grd.Item(rowIndex, colIndex).WasValidated = True
                Cancel = True
            End If
        End If

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
        If Me.IsInEditMode Then
            ' The result is ignored, so on losing focus a bad account name only brings up the
            ' notice, and the value stays.
            ValidateGrid(rowIndex, colIndex, value, ID)
        End If
    End Sub
    Private Sub pnlBottom_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Private Sub txt_Narration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Narration.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.S Then
            ' Ctrl+S in the narration box saves, and Handled keeps the key from reaching the text
            ' box.
            Me.Save()
            e.Handled = True
        End If
    End Sub

    Private Sub frmExcisePymtRcpt_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

        ' Releases the voucher object when the form is disposed.
        Voucher = Nothing

    End Sub


    Private Sub frmExcisePymtRcptNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
