' Enters and edits a commission journal, a voucher that debits an expense ledger and credits an
' agent's ledger with commission entered against that agent's sales vouchers. On first load,
' ExecuteOnlyOnce builds the grid columns, empties the screen, fills the expense, agent and
' currency combos, lists the chosen agent's sales vouchers in the grid and loads the voucher whose
' ID was passed in. FillData copies a loaded voucher onto the controls, and GetVoucherObject
' copies the controls back into it just before Save writes it. Between the two, the amounts travel
' as bill allocations on the agent's line, matched to grid rows by reference number. The
' _FillActive flag is cleared while FillData sets the ledger combos, so their change handlers
' neither refill the grid nor mark the screen modified in the middle of a load.
Imports DRADEREL
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Common
Imports BELMEVEL.UI
Imports CMTI = BELMEVEL.Common.ModTypes
Imports System.Data.SqlClient
Imports BELMEVEL.Common.Helper
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports BELMEVEL.BL
Imports Extension
Imports DAL
Imports BELMEVEL.UI.Forms
Imports License
Imports GridExtensions
Imports Landevel.Helper.Collections.Generic

<ColorScheme(ENUM_COLORSCHEME.Primary)> _
Public Class frmCommissionJournal
    Inherits frmVoucherBase
    Implements ITransaction, BELMEVEL.ITrackFeatures, IShortcutKeys, BELMEVEL.IWindowID

#Region " Vars "

    ''' <summary>
    ''' Set by Delete in edit mode to the voucher just deleted, before EmptyFill replaces the base
    ''' voucher with a fresh one.
    ''' </summary>
    Private OldVoucher As CommissionJournal
    Private drMultiplier As Integer
    ' Screen state: the grid to focus, whether details were loaded, the first activation, a key
    ' was pressed in the grid, list changes are taken, a voucher is being loaded, and the
    ' no-entry case; IsModified tells unsaved changes.
    Private activeGrid As Control
    ''' <summary>
    ''' AfterMasterSave2 empties the screen after a save only when this is set and the form is not
    ''' in edit mode.
    ''' </summary>
    Private _DetailLoaded As Boolean
    ''' <summary>The screen's window id.</summary>
    Private Const frmWindowID As String = "frmCommissionJournal"

    ''' <summary>The commission journal vouchers saved so far, by number (for the next number).</summary>
    Private ReadOnly Property LedgerPostings() As List(Of LedgerPosting)
        Get
            Dim l As New List(Of LedgerPosting)
            ' The query is limited to this form's voucher type, which the constructor looked up.
            Dim dt As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT VoucherNumber FROM Vouchers WHERE VoucherTypesID = @p0", VoucherTypeID)
            If dt IsNot Nothing Then
                For Each r As DataRow In dt.Rows
                    ' Only numeric voucher numbers count: "12" adds 12, while a number such as
                    ' "A-3" is skipped.
                    If IsNumeric(r(0)) Then l.Add(New LedgerPosting With {.VoucherNo = CInt(r(0))})
                Next
            End If
            ' With no numeric numbers the list still gets one default posting, so the Max that
            ' EmptyFill takes over it has an element; Max over an empty sequence throws.
            If l.Count = 0 Then l.Add(New LedgerPosting)
            Return l
        End Get
    End Property

    ''' <summary>A new, empty voucher of the named voucher type (here always a commission journal).</summary>
    Private Function GetObject(ByVal sVoucherType As String) As CommissionJournal
        Return New CommissionJournal
    End Function

    ''' <summary>Guess: the ledgers commission is booked to (expense ledgers), as the expense combo lists them.</summary>
    Private ReadOnly Property ExpenseLedgers() As DataTable
        Get
            Return Common.LedgerC()
        End Get
    End Property

    ''' <summary>The ledgers, looked up by id for their balances.</summary>
    Private ReadOnly Ledgers As New Masters.LedgerView()

    ''' <summary>The commission journal being entered.</summary>
    Private ReadOnly Property XE() As CommissionJournal
        Get
            ' TryCast yields Nothing rather than throwing when the base class holds a voucher of
            ' another type.
            Return TryCast(MyBase.IVoucher, CommissionJournal)
        End Get
    End Property

    ''' <summary>A new voucher starts with no grid row changed.</summary>
    Private Sub ResetEventArgs()
        _RowChanged = False
    End Sub

    ''' <summary>A ledger combo's choice changed: the label beside it shows the ledger's current balance.</summary>
    Private Sub OnSelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Both tests run, so one handler serves either combo;
        ' RaisePaymentAccountSelectedValueChanged calls it directly for the expense combo.
        If sender Is cboExpenseLedger Then SetCurBalanceOfLedgerCombo(CInt(cboExpenseLedger.SelectedValue), lblDrLedgerCurrentBalance)
        If sender Is cboAgentName Then SetCurBalanceOfLedgerCombo(CInt(cboAgentName.SelectedValue), lblAgentCurrentBalance)
    End Sub
    Private _IsFirstTime As Boolean = True
    Private _RowChanged As Boolean
    ''' <summary>
    ''' Cleared by FillData while it sets the ledger combos; the combo handlers check it so that
    ''' loading a voucher does not refill the grid or set IsModified.
    ''' </summary>
    Private _FillActive As Boolean = True
    Private _IsModifiedLoading As Boolean
    Private _IsNoEntryForStockOrNoEntryForNoteBook As Boolean
    Private IsModified As Boolean

#Region " GridColumns - ECOL "
    ''' <summary>
    ''' Grid column indices in display order, starting at 0 for Extra; GridLoad adds the columns in
    ''' this same order.
    ''' </summary>
    Private Enum ECOL
        Extra
        Check
        InvoiceDate
        DueDate
        Vendor
        RefNo
        AmtDue
        AmtToPay
    End Enum
#End Region

#Region " GridRows - EROW "
    ''' <summary>
    ''' Row 0 is the column header, so data rows run from StartRow (1) to grd.RowCount, as the loops
    ''' in FillData and GetVoucherObject do.
    ''' </summary>
    Private Enum EROW
        ColHeader
        StartRow
    End Enum

#End Region


#End Region


#Region " Constructors "

    Public Sub New(ByVal WindowID As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Common.FormStateMaintainer.SetDetails(Me)
        ' ISNULL(MIN(...)) gives the lowest voucher type id whose TypeOfVoucher is Journal, or 0
        ' when there is none.
        VoucherTypeID = CInt(New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT ISNULL(MIN(VoucherType_Id), 0) FROM VoucherType WHERE TypeOfVoucher = @p0", CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Journal)))
    End Sub

    ''' <summary>The journal with this ID, shown once the screen has loaded.</summary>
    Public Sub New(ByVal iVouchersID As Integer)
        ' VouchersID is only stored here; ExecuteOnlyOnce passes it to LoadVoucher when the form
        ' loads.
        Me.New("frmCommissionJournal")
        VouchersID = iVouchersID
    End Sub

#End Region

#Region " setMenuActions "
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        MyBase.AfterMasterSave2(e)

        ' After a new voucher is saved, the screen is cleared for the next entry; in edit mode the
        ' saved voucher stays on screen.
        If Not IsInEditMode AndAlso _DetailLoaded Then
            EmptyFill()
        End If

        ' Raising events
        RaisePaymentAccountSelectedValueChanged()

        ' The save has just written everything, so the screen counts as unchanged again.
        ResetModified()

        ' If there is space for the DTP to be displayed, display it.
        If Me.Height > 650 Then
            ConfigureDateControls()
        End If

        grd.CloseEdit(False)

    End Sub
#End Region

#Region " Methods "

#Region "ConfigureDateControls"
    Protected Sub ConfigureDateControls()

        ' Places the day-of-week label 4 units right of the voucher date picker and 4 units below
        ' its top.
        lblDayOfWeek.Left = DTP_VoucherDate.Right + 4
        lblDayOfWeek.Top = DTP_VoucherDate.Top + 4

    End Sub
#End Region

#Region "Delete"
    Protected Overrides Sub Delete()
        MyBase.Delete()

        ' Every branch of EmptyFill swaps in a fresh voucher, so in edit mode OldVoucher keeps the
        ' one that was deleted.
        If Not IsInEditMode Then
            MyBase.IVoucher = GetObject("Commission Journal")
        Else
            OldVoucher = MyBase.IVoucher
        End If

        EmptyFill()

        ' Raising events
        RaisePaymentAccountSelectedValueChanged()

    End Sub
#End Region

#Region "DisplayCurrencyForm"
    Private Sub DisplayCurrencyForm()
        Dim frmCur As Masters.frmCurrency
        ' The currency dialog opens only when the combo is not being edited.
        If Not cboCurrency.IsInEditMode Then
            frmCur = New Masters.frmCurrency()
            If frmCur.ShowModuleDialog() = DialogResult.OK Then
                cboCurrency.Focus()

                ' The combo is refilled first so that a newly added currency is in its list before
                ' SelectedValue is set to its ID.
                FillCurrencyCombo()

                cboCurrency.SelectedValue = frmCur.CurrencyID
            End If
            ' The dialog is modal and is no longer needed once it returns, whatever the result.
            frmCur.Dispose()
        End If
    End Sub
#End Region

#Region " DisplayTDSForCommissionJournalForm "
    Private Sub DisplayTDSForCommissionJournalForm(ByVal iRow As Integer)
        Dim frmTDS_ As frmTDS
        If Not grd.RowIsInEditMode Then
            frmTDS_ = New frmTDS()
            If frmTDS_.ShowModuleDialog() = DialogResult.OK Then
            End If
        End If
    End Sub
#End Region

#Region "DisplayNewVoucherNumber"
    Private Sub DisplayNewVoucherNumber()
        ' This placeholder stays until FillData or the voucher-date handler puts in a real number.
        txtVoucherNo.Text = "New"
    End Sub
#End Region

#Region "EmptyFill"
    Protected Sub EmptyFill() Implements ITransaction.EmptyFill
        MyBase.EmptyFill()

        ' Each branch ends with a new, empty CommissionJournal in the base voucher.
        If MyBase.IsSaved Then
            MyBase.IVoucher = GetObject("Commission Journal")
        Else
            If MyBase.IVoucher Is Nothing Then
                ' If no objects are are saved in LedgerPostings, then go for MAX
                Dim sTempVoucherNo As Integer = (From o In LedgerPostings Select o.VoucherNo).Max + 1
                MyBase.IVoucher = GetObject("Commission Journal")
            Else

                ' If User presses, Escape button after VchNo like 5, then use 5 again instead of using SQL's max. 
                ' In short, if user types a no and press escape, then look for that no again, else go for MAX.
                Dim sTempVoucherNo As Integer = (From o In LedgerPostings Select o.VoucherNo).Max
                Dim IVoucherNo As Integer = CInt(MyBase.IVoucher.VoucherNumber)
                MyBase.IVoucher = GetObject("Commission Journal")
            End If
        End If

        ' Clears the grid rows; GridLoad must already have built the columns.
        grd.ResetGrid()

        ResetEventArgs()

        ResetModified()

        ' Clearing IsSaved sends the next EmptyFill down the Else branch.
        IsSaved = False

        DisplayNewVoucherNumber()
        ' Date Calculation
        dtFilterDate_Validating(Me, Nothing)

    End Sub
#End Region

#Region "ExecuteOnlyOnce"
    Private Sub ExecuteOnlyOnce()

        ' This should be called only once in its entire execution in a session
        If _IsFirstTime Then

            ' Init
            Me.DTP_VoucherDate.Value = Me.StartDateTime
            ' Both dates start at the session's start date, so EmptyFill below copies that date
            ' into the voucher date.
            Me.dtFilterDate.Value = Me.StartDateTime

            ' Load Grid
            GridLoad()

            ' Runs after GridLoad so the grid reset works on the columns that were just added.
            EmptyFill()

            activeGrid = grd


            ' A saved "Filter-Date" setting replaces the start date only when it parses as a date.
            If IsDate(ApplicationHelper.GetSetting("Filter-Date")) Then dtFilterDate.Value = CType(ApplicationHelper.GetSetting("Filter-Date"), Date)

            ' Initialize Fill Screen
            FillExpenseLedgerCombo()
            FillAgentCombo()
            FillCurrencyCombo()
            ' Lists the sales vouchers of whichever agent the combo selected by default.
            FillDataAsPerAgent()
            ' The handler is attached only after the combos are filled, so the initial fill does
            ' not trigger an extra grid refill.
            AddHandler cboAgentName.SelectedValueChanged, AddressOf cboAgentName_SelectedValueChanged
            ' With VouchersID zero, LoadVoucher builds a new voucher; otherwise it fetches the
            ' saved one.
            LoadVoucher(VouchersID)

            _IsFirstTime = False

        End If
    End Sub
#End Region

#Region "FeaturesChanged"
    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
        MyBase.FeaturesChanged()

    End Sub
#End Region

#Region "FillAgentCombo"
    Private Sub FillAgentCombo()
        ' The third argument names the ledger selected by default, as it does for the expense
        ' combo.
        cboAgentName.Fill(Common.LedgerC, "LedgerName", "Cash-in-Hand")
        cboAgentName.AddNewRecord = False
    End Sub
#End Region

#Region "FillCurrencyCombo"
    Private Sub FillCurrencyCombo()
        cboCurrency.Fill(Common.Currency, "CCYISOCode", "")
        cboCurrency.AddNewRecord = False
        ' A lone currency is selected automatically; with several, none is picked.
        If cboCurrency.List.Items.Count = 1 Then
            cboCurrency.SelectedIndex = 0
        End If
    End Sub
#End Region

#Region "FillData"
    ''' <summary>
    ''' Shows the journal on screen: a new one is numbered and lists the agent's sales vouchers; a
    ''' saved one shows its number, date, reference and narration, its expense (debit) and agent
    ''' (credit) ledgers and, against the agent's sales vouchers, the commission booked on each
    ''' (the agent line's bill allocations, named by the sales voucher's number).
    ''' </summary>
    Private Sub FillData(ByVal iVouchersID As Integer, Optional ByVal IsFromLoadVoucher As Boolean = False)
        ' ID 0 means a new voucher: it is numbered from the voucher date and type, the grid lists
        ' the agent's sales vouchers, and no other field is touched.
        If iVouchersID = 0 Then
            txtVoucherNo.Text = GetNewVoucherNumber(DTP_VoucherDate.Value, VoucherTypeID)
            FillDataAsPerAgent()
            Exit Sub
        End If
        ' Suspends the combo handlers while the ledgers are set below.
        _FillActive = False
        With XE
            txtVoucherNo.Text = .VoucherNumber
            DTP_VoucherDate.Value = .VoucherDate
            txtReferenceNo.Text = CType(XE, DRADEREL.Voucher).Reference
            meNarration.Text = .Narration
            chkOptional.Checked = .IsOptional
            For Each AA As AccountingAllocation In .LIST_ACCOUNTINGALLOCATIONS
                ' The positive (debit) line goes to the expense combo and every other line to the
                ' agent combo; if several lines are of one kind, the last one wins.
                If AA.IsDeemedPositive Then cboExpenseLedger.SelectedValue = AA.LedgerID Else cboAgentName.SelectedValue = AA.LedgerID
            Next
        End With
        _FillActive = True
        ' The grid is refilled only after the agent has been set, so the rows belong to the loaded
        ' voucher's agent.
        FillDataAsPerAgent()
        ' The agent line is the first allocation that is not deemed positive; without one, the
        ' grid shows no commission amounts.
        Dim agent As AccountingAllocation = XE.LIST_ACCOUNTINGALLOCATIONS.OfType(Of AccountingAllocation)().FirstOrDefault(Function(a) Not a.IsDeemedPositive)
        If agent Is Nothing Then Exit Sub
        For Each BA As BillAllocation In agent.List_BillAllocations
            ' Each allocation is matched to rows by reference number text: an allocation named
            ' "1045" with 250 puts "250.00" in the row whose RefNo is "1045". An allocation with
            ' no matching row is not shown.
            For r As Integer = EROW.StartRow To grd.RowCount
                If grd(r, ECOL.RefNo).Text = BA.Name Then grd(r, ECOL.AmtToPay).Text = BA.Amount.ToString("0.00")
            Next
        Next
    End Sub
#End Region

#Region "FillDataAsPerAgent"
    Private Sub FillDataAsPerAgent(Optional ByVal ResetGrid As Boolean = True)


        If ResetGrid Then
            ' Every caller in this form uses the default, so the grid is always cleared before the
            ' rows are added.
            grd.ResetGrid()
        End If


        ' The rows come from the agent currently selected in the combo.
        Dim dt As DataTable = GetDatatableForAgentCommission()

        FillDataGridWithRows(dt, grd)


    End Sub
#End Region

#Region "FillExpenseLedgerCombo "
    Private Sub FillExpenseLedgerCombo()

        cboExpenseLedger.Fill(ExpenseLedgers, "LedgerName", "Commission Payable Account")
        ' Default the Expense ledger value to Commission Payable Account ledger.


    End Sub
#End Region

#Region "GetCurrentVoucherAmount"
    Private Function GetCurrentVoucherAmount(ByVal ID As Integer) As Decimal
        Dim Amount As Decimal = Nothing
        Dim CAL As CommissionSalesVouchersAllocation = XE.Extended.CommissionSalesVouchersAllocations.Find(ID)
        If CAL IsNot Nothing Then
        End If
        Return Amount
    End Function
#End Region

#Region "GetDatatableForAgentCommission"
    Private Function GetDatatableForAgentCommission() As DataTable
        ' SelectedValue is converted implicitly to Integer.
        Dim AgentID As Integer = cboAgentName.SelectedValue
        Dim CommissionSalesVoucherType As Integer = 110
        ' The agent's ledger id and a fixed voucher type code go to the business-layer query whose
        ' rows fill the grid.
        Return BL.DBTransactions.GetCommissionSalesVouchers(AgentID, CommissionSalesVoucherType)
    End Function
#End Region

#Region "GetShortcutKeys"
    Public Function GetShortcutKeys() As System.Collections.ArrayList Implements IShortcutKeys.GetShortcutKeys
        Dim alKeys As ArrayList = New ArrayList(19)

        ' The base class adds the shortcut keys; the list is created with room for 19.
        MyBase.PrepareShortcutKeys(alKeys)

        Return alKeys
    End Function
#End Region

#Region "GetWindowID"
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return frmWindowID
    End Function
#End Region

#Region "GridLoad"
    Private Sub GridLoad()

        Dim gb As DataEntryGridInterface = GetGridInterface(grd)

        gb.AddColumn(ECOL.Extra, "", False, 34)
        gb.AddColumn(ECOL.Check, "", True, 25)
        gb.AddColumn(ECOL.InvoiceDate, Common.Header.Date, True, 78)
        gb.AddColumn(ECOL.DueDate, Common.Header.DueDate, False, 78)
        gb.AddColumn(ECOL.Vendor, Common.Header.Vendor, False, 215)
        gb.AddColumn(ECOL.RefNo, Common.Header.RefNoNew, False, 85)
        gb.AddColumn(ECOL.AmtDue, Common.Header.AmountDue, True, 94)
        gb.AddColumn(ECOL.AmtToPay, Common.Header.AmountToPay, True, 87)
        SetDetailGridProperties(grd)

        ' The Extra column is disabled, and the Check column is drawn in the Office2007 button
        ' style.
        grd.ColStyles(ECOL.Extra).Enabled = False
        grd.ColStyles(ECOL.Check).CellAppearance = GridCellAppearance.Office2007Button

    End Sub
#End Region


#Region "IsBalanceToBeShownInRed "
    Private Function IsBalanceToBeShownInRed(ByVal dAmount As Decimal, ByVal LedgerID As Integer) As Boolean

        Return False

    End Function
#End Region

#Region " LoadVoucher "
    Protected Overrides Sub LoadVoucher(ByVal VouchNo As Integer)

        ' Zero builds a new voucher; otherwise the saved voucher is fetched and cast, and a
        ' missing voucher or one of another type leaves the screen unchanged.
        Dim CommissionJournal As CommissionJournal = If(VouchNo = 0, GetObject("Commission Journal"), TryCast(DRADEREL.Voucher.GetVoucher(VouchNo), CommissionJournal))
        If CommissionJournal Is Nothing Then Exit Sub
        MyBase.LoadVoucher(CommissionJournal.ID)
        MyBase.IVoucher = CommissionJournal

        ' The columns are rebuilt before FillData writes into the rows.
        GridLoad()
        FillData(CommissionJournal.ID, True)
    End Sub
#End Region

#Region "PartyPreviousNarration"
    Private Sub PartyPreviousNarration()
    End Sub
#End Region

#Region "ProcessCmdKey"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "RaisePaymentAccountSelectedValueChanged "
    Private Sub RaisePaymentAccountSelectedValueChanged()

        Me.OnSelectedValueChanged(Me.cboExpenseLedger, New EventArgs())

    End Sub
#End Region

#Region "RemoveDuplicateCommissionSalesVoucherAllocationTags"
    Private Sub RemoveDuplicateCommissionSalesVoucherAllocationTags(ByVal CAL As DRADEREL.CommissionSalesVouchersAllocations)
    End Sub
#End Region

#Region "Save"
    Protected Overrides Sub Save()

        ' The base class runs its own save steps first.
        MyBase.Save()

        ' Get Voucher So far.
        Dim voucher As CommissionJournal = MyBase.IVoucher
        ' Copies the screen into the voucher before it is written.
        GetVoucherObject(voucher)

        ' Start Saving
        MyBase.IStartSavingVoucher()
        ' An ApplicationException is shown to the user and ends the save, with no numbering and no
        ' save event; other exceptions are not caught here.
        Try
            voucher.Save()
        Catch ex As ApplicationException
            ShowErrorMsgBox(frmVoucher.ErrorText(ex.Message))
            Exit Sub
        End Try

        Common.Log("Receipt", "Added", True)
        ' Only newly inserted vouchers are renumbered; an edited voucher keeps its number.
        If Not IsInEditMode Then
            Using numbering As New Global.BELMEVEL.NumberingVoucher()
                numbering.ReNumberVoucherWhenVoucherInsert(voucher.ID)
            End Using
        End If

        MyBase.ISavedVoucher(voucher.ID)
        Common.ISavedVoucherHelper(ENUM_VOUCHER_TYPES.CommissionJournal, voucher.VoucherNumber)
        ' Reports the saved voucher's ID with Success set to True.
        OnMasterSave(New MasterSaveEventArgs With {.VouchersID = voucher.ID, .Success = True})

    End Sub

    ''' <summary>
    ''' Puts the screen into the journal: its header, the expense ledger debited and the agent
    ''' credited with the commission entered against the agent's sales vouchers (Amount to pay),
    ''' one bill allocation of the agent's line per sales voucher, named by its number.
    ''' </summary>
    Private Sub GetVoucherObject(ByVal voucher As CommissionJournal)
        ' Commits the cell being edited, so the last amount typed is read below.
        grd.SaveCurrentCellInfo()
        With voucher
            .VoucherTypeID = VoucherTypeID
            .VoucherNumber = txtVoucherNo.Text
            .VoucherDate = DTP_VoucherDate.Value
            CType(voucher, DRADEREL.Voucher).Reference = txtReferenceNo.Text
            .Narration = meNarration.Text
            .IsOptional = chkOptional.Checked
            ' The allocations are rebuilt from scratch each time, so saving twice does not
            ' duplicate lines.
            .LIST_ACCOUNTINGALLOCATIONS.Clear()
            Dim agent As New AccountingAllocation With {.LedgerID = CInt(cboAgentName.SelectedValue), .LedgerName = cboAgentName.Text, .IsDeemedPositive = False}
            For r As Integer = EROW.StartRow To grd.RowCount
                Dim amount As Decimal
                ' Blank, non-numeric and zero amounts are skipped. For example, rows "1045" with
                ' 250 and "1046" with 100 give two bill allocations and an agent amount of 350.
                If Decimal.TryParse(grd(r, ECOL.AmtToPay).Text, amount) AndAlso amount <> 0 Then
                    agent.List_BillAllocations.Add(New BillAllocation With {.Name = grd(r, ECOL.RefNo).Text, .Amount = amount, .BillDate = DTP_VoucherDate.Value})
                    agent.Amount += amount
                End If
            Next
            .CommissionBookedAmount = agent.Amount
            ' The debit line carries the same total as the agent's credit, so both sides balance:
            ' 350 in the example above.
            .LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = CInt(cboExpenseLedger.SelectedValue), .LedgerName = cboExpenseLedger.Text, .Amount = agent.Amount, .IsDeemedPositive = True})
            .LIST_ACCOUNTINGALLOCATIONS.Add(agent)
        End With
    End Sub
#End Region

#Region "SetCurBalanceOfLedgerCombo"
    Private Sub SetCurBalanceOfLedgerCombo(ByVal ID As Integer, ByVal lbl As Label)

        Dim CurrentBalance As Double
        ' An ID with no matching ledger blanks the label.
        Dim Ledger As Masters.Ledger = Ledgers.Find(ID)
        If Ledger IsNot Nothing Then


            Try

                CurrentBalance = Ledger.CashBalance


                ' The absolute balance is formatted, then marked "Dr" for zero or positive and
                ' "Cr" for negative; for example, -1200 shows as CurrencyFormat(1200) followed by
                ' " Cr".
                lbl.Text = Common.CurrencyFormat(Math.Abs(CurrentBalance)) & " "
                lbl.Text += If(CurrentBalance >= 0, "Dr", "Cr")
                ' IsBalanceToBeShownInRed returns False, so the label is drawn in black.
                lbl.ForeColor = If(IsBalanceToBeShownInRed(CurrentBalance, ID), Color.Red, Color.Black)

            Catch ex As Exception
                ' Any error while reading the balance shows a formatted zero with no Dr/Cr mark.
                CurrentBalance = 0
                lbl.Text = Common.CurrencyFormat(CurrentBalance)
            End Try
        Else
            lbl.Text = ""
        End If
    End Sub
#End Region

#Region "ValidateGrid"
    Private Function ValidateGrid(ByRef dRow As Int32, ByRef dCol As Int32, ByVal sValue As String, ByVal iID As Int32) As Boolean

        Return False

    End Function
#End Region

#Region " VoucherTypePreviousNarration "
    Private Sub VoucherTypePreviousNarration()
    End Sub
#End Region

#End Region

#Region "Event Handlers and others"

#Region " Form Life Cycle "

#Region " Form_Load "
    Private Sub frmCommissionJournal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Layout is suspended while the grid and combos are built, so the form lays out once at
        ' the end.
        Me.SuspendLayout()

        ExecuteOnlyOnce()

        Me.ResumeLayout()

    End Sub
#End Region

#Region " Form_Paint "
    Private Sub frmCommissionJournal_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If Not activeGrid Is Nothing Then
            activeGrid.Focus()
            ' Once, on the first paint: a later paint (under Mono any focus change repaints the form) must not take the focus from the box being filled in.
            activeGrid = Nothing
        End If
    End Sub
#End Region

#Region " Form_Resize "
    Private Sub frmCommissionJournal_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Refreshes on resize only when Common.RENDER is set.
        If Common.RENDER Then Me.Refresh()
    End Sub
#End Region


#End Region

#Region " Grid "

#Region " grd_CellClick "
    Private Sub grd_CellClick(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick
        ' Cancelling stops the grid's own handling of a cell click.
        e.Cancel = True
    End Sub
#End Region

#Region " grd_CheckBoxClick "
    Private Sub grd_CheckBoxClick(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CheckBoxClick
        ' Checkbox clicks in the grid are cancelled the same way.
        e.Cancel = True
    End Sub
#End Region

#Region " grd_CurrentCellKeyPress "
    Private Sub grd_CurrentCellKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grd.CurrentCellKeyPress
        ' Recorded for the currency and agent handlers and for cell validation, which act only
        ' after a key was pressed in the grid.
        _RowChanged = True

        Dim gb As DataEntryGridInterface = GetGridInterface(grd)

        Select Case gb
            Case Else
                CheckIfKeyPressIsChar(e, (grd.CurrentRowIndex = 34), sender)
        End Select
    End Sub
#End Region

#Region " grd_DrawCell "
    Private Sub grd_DrawCell(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridDrawCellEventArgs) Handles grd.DrawCell

    End Sub
#End Region

#Region " grd_ValidateCell "
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

        ' A cell edit marks the screen modified only if no modified-voucher load is running, the
        ' no-entry case is off, a key was pressed in the grid, and ValidateGrid accepts the value.
        If Not _IsModifiedLoading AndAlso Not _IsNoEntryForStockOrNoEntryForNoteBook AndAlso _RowChanged AndAlso ValidateGrid(rowIndex, colIndex, value, ID) Then
            SetModified()
        End If

    End Sub
#End Region

#Region " grd_ValidateCellOnLostFocus "
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        ' Commits the cell's value when the grid loses focus.
        grd.SaveCurrentCellInfo()
    End Sub
#End Region

#Region " grd_Validating "
    Private Sub grd_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grd.Validating

    End Sub
#End Region

#End Region

#Region " Controls "


#Region " cboExpenseLedger_KeyDown "
    Private Sub cboExpenseLedger_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboExpenseLedger.KeyDown
        EnterTabHandler(e)
    End Sub
#End Region


#Region " cboExpenseLedger_SelectedValueChanged "
    Private Sub cboExpenseLedger_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboExpenseLedger.SelectedValueChanged

        ' Skipped while FillData sets the combo, so loading a voucher neither opens the list nor
        ' marks the screen changed.
        If cboExpenseLedger.SelectedValue <> Nothing AndAlso _FillActive Then

            cboExpenseLedger.ExpandDropDown()

            SetCurBalanceOfLedgerCombo(cboExpenseLedger.SelectedValue, lblDrLedgerCurrentBalance)

            SetModified()

        End If
    End Sub
#End Region

#Region " cboCurrency_KeyDown "
    Private Sub cboCurrency_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCurrency.KeyDown
        EnterTabHandler(e)
    End Sub
#End Region

#Region " cboCurrency_ProcessTabKey "
    Private Sub cboCurrency_ProcessTabKey(ByVal forward As Boolean)
        ' Tabbing out of the currency combo always moves to the agent combo.
        cboAgentName.Focus()
    End Sub
#End Region

#Region " cboCurrency_SelectedValueChanged "
    Private Sub cboCurrency_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedValueChanged
        ' Acts only after a grid key press and outside FillData, and opens the currency dialog
        ' only when the chosen text starts with "++".
        If _RowChanged AndAlso _FillActive Then
            If cboCurrency.Text.StartsWith("++") Then
                DisplayCurrencyForm()
            End If
        End If
    End Sub
#End Region

#Region " cboAgentName_KeyDown "
    Private Sub cboAgentName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAgentName.KeyDown
        EnterTabHandler(e)
    End Sub
#End Region

    ''' <summary>Another agent chosen: the grid lists that agent's sales vouchers and the label its balance.</summary>
    Private Sub cboAgentName_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' During FillData the agent change is ignored, because FillData refills the grid itself
        ' afterwards.
        If Not _FillActive Then Exit Sub
        OnSelectedValueChanged(cboAgentName, e)
        FillDataAsPerAgent()
    End Sub

#Region " cboAgentName_Validating "
    Private Sub cboAgentName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboAgentName.Validating
        ' Acts only when the selected value is not -1 and no load is in progress.
        If cboAgentName.SelectedValue <> -1 AndAlso _FillActive Then

            SetCurBalanceOfLedgerCombo(cboAgentName.SelectedValue, lblAgentCurrentBalance)

            ' The agent's sales vouchers are listed again, and the screen marked changed, only
            ' after a key was pressed in the grid.
            If _RowChanged Then
                grd.ResetGrid()
                FillDataAsPerAgent()
                SetModified()
            End If
        End If


    End Sub
#End Region

#Region " chkDueDateFilter_CheckedChanged "
    Private Sub chkDueDateFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.dtFilterDate.Visible = chkTransactionDateFilter.Checked
    End Sub
#End Region

#Region " dtFilterDate_Validating "
    Private Sub dtFilterDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtFilterDate.Validating
        ' The voucher date follows the filter date; EmptyFill calls this directly to set the date
        ' for a new voucher.
        Me.DTP_VoucherDate.Value = dtFilterDate.Value
    End Sub
#End Region

#Region " DTP_VoucherDate_Validating "
    Private Sub DTP_VoucherDate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DTP_VoucherDate.Validating
        Me.lblDayOfWeek.Text = Me.DateOfWeek(Me.DTP_VoucherDate.Value)
        ' A new voucher's number depends on its date, so it is recomputed whenever the date is
        ' left; an edited voucher keeps its number.
        If Not IsInEditMode Then txtVoucherNo.Text = GetNewVoucherNumber(DTP_VoucherDate.Value, VoucherTypeID)
        Me.lblDayOfWeek.LayoutStyle = Syncfusion.Windows.Forms.Tools.AutoLabelLayoutStyle.Stack
    End Sub
#End Region

#Region " meNarration_KeyDown "
    Private Sub meNarration_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles meNarration.KeyDown
        ' Ctrl+Enter is swallowed so it never reaches the narration box.
        If e.KeyCode = Keys.Enter AndAlso e.Control Then e.SuppressKeyPress = True
    End Sub

#End Region


#End Region

#Region " Menu Item Clicks "

#End Region

#End Region

    ''' <summary>Marks the voucher on screen as changed since it was loaded or saved.</summary>
    Private Sub SetModified()
        IsModified = True
    End Sub

    ''' <summary>Marks the voucher on screen as unchanged.</summary>
    Private Sub ResetModified()
        IsModified = False
    End Sub

End Class
