' Lists a chosen party's purchase bills with the amount still due on each and records a payment
' against them. On load, ExecuteOnlyOnce fills the payment-account and party combos and lays out
' the grid, then LoadVoucher shows the voucher in VouchersID (0 for a new one). FillData
' re-queries the party's bills whenever the party changes. Save builds a new payment from the
' header controls and every grid row with a nonzero amount to pay: a party debit line and a
' payment-account credit line for the same total. It then saves, renumbers, raises the master-save
' notification and loads voucher 0.
Imports DRADEREL

<ColorScheme(ENUM_COLORSCHEME.CREDIT_OR_LIABILITY_DUE)> _
    Public Class frmQuickPayments
    Inherits frmVoucherBase
    Implements ITransaction
    Implements IShortcutKeys
    Implements IWindowID
    Implements ITrackFeatures

    Public Sub New(ByVal WindowID As String)
        MyBase.New()
        InitializeComponent()
        sWID = WindowID
        ' The payment type is the lowest VoucherType_Id whose TypeOfVoucher is Payment; ISNULL
        ' makes this 0 when no such type exists.
        VoucherTypeID = CInt(New BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT ISNULL(MIN(VoucherType_Id), 0) FROM VoucherType WHERE TypeOfVoucher = @p0", CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Payment)))
    End Sub
#Region "Declarations"
    Dim OldVoucher As GeneralVoucher
    Dim sWID As String
    Dim drMultiplier As Integer
    ''' <summary>
    ''' The payment being shown; LoadVoucher replaces it with a loaded or new one and Save replaces
    ''' it with the one it builds, so edits are read from the controls, not from this object.
    ''' </summary>
    Dim voucher As GeneralVoucher

    ''' <summary>
    ''' Each member's value is its position, so Extra = 0, Check = 1 and so on up to AmtToPay = 7.
    ''' Inserting or reordering a member shifts every later value by one.
    ''' </summary>
    Private Enum ECOL
        ''' <summary>
        ''' GridLoad adds columns by these values and never adds Extra, so the first added column is
        ''' Check at 1.
        ''' </summary>
        Extra
        Check
        BillDate
        DueDate
        Vendor
        RefNo
        AmtDue
        ''' <summary>
        ''' The only column Save reads back and LoadVoucher writes; both match a row to a bill
        ''' allocation by the RefNo text.
        ''' </summary>
        AmtToPay
    End Enum
    ''' <summary>
    ''' ColHeader = 0 and StartRow = 1, so a member added between them moves StartRow down.
    ''' </summary>
    Private Enum EROW
        ColHeader
        ''' <summary>
        ''' Row loops run from StartRow to RowCount inclusive, so data rows are taken as 1-based
        ''' below the header at 0.
        ''' </summary>
        StartRow
    End Enum
#End Region

#Region "BL"
    Private Sub cboCurrency_ProcessTabKey(ByVal forward As Boolean) Handles cboCurrency.ProcessTabKey
    End Sub
#End Region

#Region "Purpose : To load the Project combobox. "
    Private Sub FillProject()
    End Sub
#End Region
#Region "Fill Payment Account Combo"
    ''' <summary>The cash and bank ledgers (under Cash-in-hand, Bank Accounts or Bank OD A/c) the bills are paid from.</summary>
    Private Sub FillPaymentAccount()
        ' Only ledgers directly under the three groups are listed, ordered by name.
        cboPaymentAccount.Fill(New BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER WHERE ParentID IN (@p0, @p1, @p2) ORDER BY Name", CInt(Global.BELMEVEL.Group.ePositonIndex.Cashinhand), CInt(Global.BELMEVEL.Group.ePositonIndex.BankSubs), CInt(Global.BELMEVEL.Group.ePositonIndex.BankODAccount)), "Name", "")
    End Sub
#End Region

#Region "Fill Party Account Combo"
    ''' <summary>The parties whose purchase bills may be paid (every ledger a purchase voucher names as its party).</summary>
    Private Sub FillPartyAccount()
        ' A party stays listed even when all its bills are paid, since the list depends only on a
        ' purchase voucher naming it.
        cboPartyAccount.Fill(New BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER WHERE ID IN (SELECT v.PartyLedgerID FROM Vouchers v INNER JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE t.TypeOfVoucher = @p0) ORDER BY Name", CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Purchase)), "Name", "")
    End Sub

#End Region

#Region "Fill Currency"
    Private Sub FillCurrency()
    End Sub
#End Region


#Region "Overridden Methods"

    Protected Sub EmptyFill() Implements ITransaction.EmptyFill
    End Sub

    ''' <summary>
    ''' A call with no argument passes ResetGrid = True.
    ''' </summary>
    Private Sub FillData(Optional ByVal ResetGrid As Boolean = True)
        ' Clearing first means an empty party selection leaves an empty grid rather than the
        ' previous party's bills; with ResetGrid False and no party, the old rows stay.
        If ResetGrid Then grd.RowCount = 0
        Dim party As Object = cboPartyAccount.SelectedValue
        ' SelectedValue is Nothing or DBNull when the combo is cleared, as LoadVoucher does with
        ' SelectedIndex = -1. The query's six columns line up in order with Check through AmtDue.
        ' Excluding allocations from the voucher shown (@p2): a 1000 bill with 300 paid elsewhere
        ' and 200 on this payment shows Due 700, so this payment's 200 is not taken off twice.
        ' Bills with nothing due are not filtered out.
        If party Is Nothing OrElse IsDBNull(party) Then Exit Sub
        ' The party's purchase bills with what is still due on each: the bill less what other
        ' payments paid against it (bill allocations named by the bill's number).
        FillDataGridWithRows(New BELMEVEL.DBMisc().GetDataTableSQL("SELECT v.VouchersID, v.VoucherDate, v.DueDate, v.PartyName, v.VoucherNumber, v.Amount - ISNULL((SELECT SUM(b.Amount) FROM BillAllocations b WHERE b.LedgerID = v.PartyLedgerID AND b.Name = v.VoucherNumber AND b.VouchersID <> v.VouchersID AND b.VouchersID <> @p2), 0) AS Due FROM Vouchers v INNER JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE t.TypeOfVoucher = @p1 AND v.PartyLedgerID = @p0 ORDER BY v.VoucherDate", CInt(party), CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Purchase), VouchersID), grd)
    End Sub

    ''' <summary>Fills the account lists and lays out the grid of bills.</summary>
    Private Sub ExecuteOnlyOnce()
        FillPaymentAccount()
        FillPartyAccount()
        ' GridLoad runs after the combos are filled, so while FillPartyAccount fills its combo the
        ' grid has no columns and cboPartyAccount_SelectedValueChanged skips FillData.
        GridLoad()
    End Sub

    Private Sub RaisePaymentAccountSelectedValueChanged()
    End Sub

    Protected Overrides Sub PreviewVoucher()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return False
    End Function

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Public Function GetShortcutKeys() As System.Collections.ArrayList Implements IShortcutKeys.GetShortcutKeys
        Return Nothing
    End Function

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

#End Region

#Region "Load Voucher"

    ''' <summary>
    ''' Shows the payment with this ID: its header, the account paid from (credit line), the
    ''' party (debit line) with its bills and what was paid on each (the party line's bill
    ''' allocations); 0 starts a new, numbered payment dated today.
    ''' </summary>
    Protected Overrides Sub LoadVoucher(ByVal VouchNo As Integer)
        MyBase.LoadVoucher(VouchNo)
        ' CType expects GetVoucher to return a GeneralVoucher for any nonzero ID.
        voucher = If(VouchNo = 0, New DRADEREL.Payment With {.VoucherTypeID = VoucherTypeID, .VoucherDate = StartDateTime}, CType(DRADEREL.Voucher.GetVoucher(VouchNo), GeneralVoucher))
        Document = voucher
        ' A new payment gets a number from its date and type; an existing one keeps its own.
        txtVoucherNo.Text = If(VouchNo = 0, GetNewVoucherNumber(voucher.VoucherDate, VoucherTypeID), voucher.VoucherNumber)
        dtPaymentDate.Value = voucher.VoucherDate
        meNarration.Text = voucher.Narration
        chkOptional.Checked = voucher.IsOptional
        ' Only the first line of each sign is used; the party is the line with IsDeemedPositive,
        ' as Save builds it, and the account is the one without.
        Dim party As AccountingAllocation = voucher.AccountingAllocations.FirstOrDefault(Function(a) a.IsDeemedPositive)
        Dim account As AccountingAllocation = voucher.AccountingAllocations.FirstOrDefault(Function(a) Not a.IsDeemedPositive)
        ' SelectedIndex = -1 clears the combo when the voucher has no such line.
        If account Is Nothing Then cboPaymentAccount.SelectedIndex = -1 Else cboPaymentAccount.SelectedValue = account.LedgerID
        If party Is Nothing Then cboPartyAccount.SelectedIndex = -1 Else cboPartyAccount.SelectedValue = party.LedgerID
        ' Setting SelectedValue already refills the grid through SelectedValueChanged, but that
        ' event does not fire when the party is unchanged, so FillData is called here too.
        FillData()
        If party Is Nothing Then Exit Sub
        For Each BA As BillAllocation In party.List_BillAllocations
            For r As Integer = EROW.StartRow To grd.RowCount
                ' Every row whose Ref. No. equals the allocation's name gets the amount, formatted
                ' with two decimals (250 shows as 250.00).
                If grd(r, ECOL.RefNo).Text = BA.Name Then grd(r, ECOL.AmtToPay).Text = BA.Amount.ToString("0.00")
            Next
        Next
    End Sub

#End Region

#Region "PrivateMethods"

    Private Sub SetCurBalanceOfLedgerCombo(ByVal ID As Integer, ByVal lbl As Label)
    End Sub

    Private Sub DisplayCurrencyForm()
    End Sub

    Private Function GetCurrentVoucherAmount(ByVal ID As Integer) As Decimal
        Return Nothing
    End Function
#End Region
#Region "Data Access"
    Private Sub DisplayNewVoucherNumber()
    End Sub

#End Region
    Private Sub frmQuickPayments_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub
#Region "Properties"
    Protected Sub ConfigureDateControls()
    End Sub
#End Region

    Private Sub frmQuickPayments_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub

    Private Sub frmQuickPayments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExecuteOnlyOnce()
        ' Runs after ExecuteOnlyOnce so the combos have items before SelectedValue is set and the
        ' grid has columns before FillData.
        LoadVoucher(VouchersID)
    End Sub

#Region "Grid related Events, functions and Procedures"

#Region "Purpose display projects,  amount to pay "
    ''' <summary>
    ''' A call without the second argument passes IsFromLoadVoucher = False.
    ''' </summary>
    Private Sub FillData1(ByVal iVouchersID As Integer, Optional ByVal IsFromLoadVoucher As Boolean = False)
    End Sub

    Protected Overrides Sub Delete()
    End Sub

#End Region

    ''' <summary>
    ''' ExecuteOnlyOnce runs before the currency cache is refreshed, and the event argument e is not
    ''' read here.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        ' Refilling the combos picks up ledgers added since the form loaded.
        Me.ExecuteOnlyOnce()
        Alac.Masters.Currency.UpdateCache()
    End Sub

#Region "Validations"
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, _
        ByVal sValue As String, ByVal iID As Integer) As Boolean
        Return False
    End Function

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
    End Sub

    Private Sub grd_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grd.Validating
    End Sub

#End Region

#Region "Par-Grids  Drawcell"
    Private Sub grd_DrawCell(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridDrawCellEventArgs) Handles grd.DrawCell
    End Sub

    Private Sub grd_CurrentCellKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grd.CurrentCellKeyPress
    End Sub
#End Region

#Region "SelectedValueChanged"

    Private Sub cboPaymentAccount_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentAccount.SelectedValueChanged
    End Sub

    ''' <summary>Another party chosen: the grid lists its bills.</summary>
    Private Sub cboPartyAccount_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPartyAccount.SelectedValueChanged
        ' Skips FillData until GridLoad has added columns, such as while FillPartyAccount fills
        ' this combo.
        If grd IsNot Nothing AndAlso grd.ColCount > 0 Then FillData()
    End Sub

    Private Sub cboProject_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedValueChanged
    End Sub

    Private Sub cboCurrency_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedValueChanged
    End Sub

    Private Sub dtFilterDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtFilterDate.Validating
    End Sub

    Private Sub dtPaymentDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtPaymentDate.Validating
    End Sub

#End Region

#Region "KeyDown"
    Private Sub meNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles meNarration.KeyDown
    End Sub

#End Region

#Region "CheckedChanged"
    Private Sub chkDueDateFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDueDateFilter.CheckedChanged
    End Sub
#End Region

#Region "CellClick"

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick
    End Sub
    Private Sub grd_CheckBoxClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CheckBoxClick
    End Sub

#End Region

#Region "Fill Grid"

    ''' <summary>The bills' columns: the bill's id (hidden), date, due date, party, number, amount due and the amount paid now.</summary>
    Private Sub GridLoad()
        Dim gb As DataEntryGridInterface = GetGridInterface(grd)
        ' Check has width 0, which keeps the column that lines up with the bill's id out of view.
        gb.AddColumn(ECOL.Check, "", False, 0)
        gb.AddColumn(ECOL.BillDate, "Date", True, 78)
        gb.AddColumn(ECOL.DueDate, "Due Date", True, 78)
        gb.AddColumn(ECOL.Vendor, "Vendor", False, 200)
        gb.AddColumn(ECOL.RefNo, "Ref. No.", False, 85)
        gb.AddColumn(ECOL.AmtDue, "Amount Due", True, 94)
        gb.AddColumn(ECOL.AmtToPay, "Amount to Pay", True, 94)
        SetDetailGridProperties(grd)
    End Sub

#End Region

    ''' <summary>
    ''' Saves a payment: the party debited with what is paid on its bills (one bill allocation per
    ''' bill, named by its number), the payment account credited; then a new payment is shown.
    ''' </summary>
    Protected Overrides Sub Save()
        ' Commits the cell being edited so an amount still being typed is in the grid before the
        ' rows are read.
        grd.SaveCurrentCellInfo()
        voucher = New DRADEREL.Payment With {.VoucherTypeID = VoucherTypeID, .VoucherNumber = txtVoucherNo.Text, .VoucherDate = dtPaymentDate.Value, .Narration = meNarration.Text, .IsOptional = chkOptional.Checked, .PartyName = cboPartyAccount.Text}
        ' If(SelectedValue, 0) gives LedgerID 0 when no party is selected.
        Dim party As New AccountingAllocation With {.LedgerID = CInt(If(cboPartyAccount.SelectedValue, 0)), .LedgerName = cboPartyAccount.Text, .IsDeemedPositive = True}
        For r As Integer = EROW.StartRow To grd.RowCount
            Dim amount As Decimal
            ' Blank, unparseable and zero amounts are skipped; negative ones are kept and lower
            ' the total. Rows of 500, blank and 250.50 give two allocations and a total of 750.50.
            If Decimal.TryParse(grd(r, ECOL.AmtToPay).Text, amount) AndAlso amount <> 0 Then
                ' Naming the allocation by the bill's number is what lets FillData's Due subquery
                ' (b.Name = v.VoucherNumber) subtract it; its date is the payment date, not the
                ' bill's.
                party.List_BillAllocations.Add(New BillAllocation With {.Name = grd(r, ECOL.RefNo).Text, .Amount = amount, .BillDate = voucher.VoucherDate})
                party.Amount += amount
            End If
        Next
        ' The party line is added first, but LoadVoucher finds it by IsDeemedPositive, not by
        ' position.
        voucher.PartyLedgerID = party.LedgerID
        voucher.LIST_ACCOUNTINGALLOCATIONS.Add(party)
        ' The credit line takes the party's total, so the two lines balance: 750.50 debit, 750.50
        ' credit.
        voucher.LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = CInt(If(cboPaymentAccount.SelectedValue, 0)), .LedgerName = cboPaymentAccount.Text, .Amount = party.Amount, .IsDeemedPositive = False})
        Try
            ' An ApplicationException shows its message and returns with the form unchanged so the
            ' user can correct it; other exceptions are not caught here.
            voucher.Save()
        Catch ex As ApplicationException
            ShowErrorMsgBox(frmVoucher.ErrorText(ex.Message))
            Exit Sub
        End Try
        Using numbering As New Global.BELMEVEL.NumberingVoucher()
            ' Renumbering uses the ID the save just assigned, so it must follow Save.
            numbering.ReNumberVoucherWhenVoucherInsert(voucher.ID)
        End Using
        ' Listeners are told of the saved ID before the form moves on to a new payment.
        OnMasterSave(New MasterSaveEventArgs With {.VouchersID = voucher.ID, .Success = True})
        LoadVoucher(0)
    End Sub

#Region "KeyDown"
    Private Sub cboPaymentAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPaymentAccount.KeyDown
    End Sub

    Private Sub cboPartyAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPartyAccount.KeyDown
    End Sub

    Private Sub cboProject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProject.KeyDown
    End Sub

    Private Sub cboCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCurrency.KeyDown
    End Sub

#End Region

#End Region

    Private Sub PartyPreviousNarration()
    End Sub

    Private Sub VoucherTypePreviousNarration()
    End Sub

    Private Function IsBalanceToBeShownInRed(ByVal dAmount As Decimal, _
    ByVal LedgerID As Integer) As Boolean
        Return False
    End Function

    Private Function IsLedgerOfTypeCashBank(ByVal LedgerID As Integer) As Boolean
        Return False
    End Function

End Class
