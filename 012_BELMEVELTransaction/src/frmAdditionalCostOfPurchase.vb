' Records the extra costs of a purchase (freight and the like) as a payment voucher: each grid row
' names a ledger and an amount, and a cash or bank ledger pays the total. On load the form fills
' its lists, sets up the two-column grid and shows the next voucher number, then loads a saved
' voucher when VouchersID is above zero. Saving runs ValidateForm, then SaveVoucher, which builds
' debit lines from the grid and one credit line for their sum, stores the voucher, renumbers and
' raises OnMasterSave before the form closes. FillData1 reverses this: debit lines go back into
' the grid, and the credit line selects the payment account. The voucher field is shared by
' saving, loading and closing; CostLedgers is queried again on every access.
Imports System.ComponentModel
Imports BELMEVEL.BL.AccountsVoucher
Imports DRADEREL
Imports BELMEVEL.ApplicationGlobal
Imports Transactions.TransactionGlobal
Imports log4net
Imports BELMEVEL.Reports
Imports DAL

<ColorScheme(ENUM_COLORSCHEME.Lawn)>
Public Class frmAdditionalCostOfPurchase
    Inherits BELMEVEL.Transaction.frmVoucherBase
    Implements ITransaction, ITrackFeatures, IShortcutKeys, IWindowID


    ''' <summary>
    ''' Only cleared, together with voucher, in FormClosing.
    ''' </summary>
    Private OldVoucher As DRADEREL.GeneralVoucher
    ''' <summary>
    ''' The window ID given to the constructor; GetWindowID hands it back unchanged.
    ''' </summary>
    Private sWID As String
    Private drMultiplier As Integer
    ''' <summary>
    ''' Holds the payment that SaveVoucher builds or FillData1 loads; FillData1 also passes it to
    ''' Document, and FormClosing drops it.
    ''' </summary>
    Private voucher As DRADEREL.GeneralVoucher
    ''' <summary>
    ''' Set to CostOfPurchase before InitializeComponent; its integer value becomes VoucherTypeID,
    ''' which both numbering and SaveVoucher use.
    ''' </summary>
    Private gVoucherType As EnumVoucherType
    ''' <summary>
    ''' Written only through ChangeState; Save sets it to CANCEL after a successful save, just
    ''' before closing.
    ''' </summary>
    Private mState As belmevel_Transaction_Enumerations.ENUM_STATE
    ''' <summary>
    ''' Only records the flag passed to ApplyDevexSkin; Load passes True.
    ''' </summary>
    Private mSkinApplied As Boolean

    ''' <summary>The loaded voucher's ID.</summary>
    Private ReadOnly Property ID() As Integer
        Get
            ' Delete passes this to Common.DeleteVoucher alongside the voucher number, so the two
            ' must refer to the same voucher.
            Return VouchersID
        End Get
    End Property

    ''' <summary>The text in the user's language; no translations are installed, so the text itself.</summary>
    Private Function Le(ByVal text As String) As String
        Return text
    End Function

    ''' <summary>Puts the captions in the user's language.</summary>
    Private Sub SetLanguage()
        Me.Text = Le(Me.Text)
    End Sub

    ''' <summary>The screen's colour skin (looks only; stored).</summary>
    Private Sub ApplyDevexSkin(ByVal bApply As Boolean, ByVal voucherType As EnumVoucherType)
        mSkinApplied = bApply
    End Sub

    ''' <summary>Fills the account, project, currency and appropriation lists and the grid, and shows the next voucher number.</summary>
    Private Sub RefreshForm()
        ' The combo lists are filled first. GridLoad then refills the party list and sets the grid
        ' layout. The voucher number comes last, so a failure in a fill step (logged and
        ' swallowed) still leaves a number shown.
        FillPaymentAccount()
        FillAppropriate()
        FillProject()
        FillCurrency()
        GridLoad()
        DisplayNewVoucherNumber()
    End Sub

    ''' <summary>Shows the number the next voucher of this kind gets.</summary>
    Private Sub ShowNewVoucherNumber()
        ' The number depends on StartDateTime and VoucherTypeID. The same text is later stamped on
        ' the saved voucher and used by Save and Delete to look up the voucher's ID.
        Me.txtVoucherNo.Text = GetNewVoucherNumber(StartDateTime, VoucherTypeID)
    End Sub

    ''' <summary>Whether the entered voucher passes the form's checks, so it may be saved.</summary>
    Private Function IsClearForTransaction() As Boolean
        ' Used by the narration's Enter key; Save itself checks again through isvalidcntrls, so
        ' pressing Enter there runs ValidateForm twice.
        Return ValidateForm()
    End Function

    Private Function isvalidcntrls() As Boolean
        Return ValidateForm()
    End Function

    Private Sub ChangeState(ByVal state As belmevel_Transaction_Enumerations.ENUM_STATE)
        ' Only stores the state; nothing in this class reads mState back.
        mState = state
    End Sub

    ''' <summary>Lets go of the voucher objects before the form closes.</summary>
    Private Shadows Sub FormClosing()
        ' Declared Shadows, so it hides the inherited FormClosing member inside this class. Save
        ' and Delete call it directly just before Close.
        voucher = Nothing
        OldVoucher = Nothing
    End Sub

    ''' <summary>Remembers the tab page a date control belongs to (its settings are kept per tab).</summary>
    Private Sub ConfigureDateControl(ByVal dateControl As Control, ByVal tabName As String)
        ' The tab name goes into Tag; ConfigureDateControls gives both date pickers "tabPayment".
        dateControl.Tag = tabName
    End Sub

    ''' <summary>The cost grid: a particulars column and an amount column; the narration follows it.</summary>
    Private Sub ConfigureGridCostGridColumn(ByVal grid As GridExtensions.DataEntryGrid, ByVal narration As Control)
        ' Row 0 holds the captions and cost rows start at 1. SaveVoucher and FillData1 read and
        ' write columns 1 and 2 by these indexes, so changing the layout means changing both.
        grid.ColCount = 2
        ' One entry row to begin with; grd_ValidateCell adds a row whenever the last one gets a
        ' value.
        grid.RowCount = 1
        grid.SetText(0, 1, "Particulars")
        grid.SetText(0, 2, "Amount")
        ' Tabbing out of the grid lands on the narration, where Enter validates and saves.
        narration.TabIndex = grid.TabIndex + 1
    End Sub

    Private Function GetLedgerDetails(ByVal LedgerID As Integer) As DataSet
        Dim ds As New DataSet
        ' LedgerID goes in as parameter @p0. The returned set always has exactly one table, which
        ' is empty when no ledger has that ID.
        ds.Tables.Add(New BELMEVEL.DBMisc().GetDataTableSQL("SELECT * FROM Ledger WHERE ID = @p0", LedgerID))
        Return ds
    End Function

    ''' <summary>Red for a balance that should be shown in red, else the normal text colour.</summary>
    Private Function GetBalanceDisplayColor(ByVal dAmount As Decimal, ByVal LedgerID As Integer) As Color
        Return If(IsBalanceToBeShownInRed(dAmount, LedgerID), Color.Red, SystemColors.ControlText)
    End Function

#Region "Constructor"
    Public Sub New(ByVal WindowID As String)

        Me.gVoucherType = EnumVoucherType.CostOfPurchase
        Me.btnPreview.ImageIndex = 11
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.sWID = WindowID
        VoucherTypeID = CInt(gVoucherType)

    End Sub


#End Region

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' ProcessCmdKey sees the key before the focused control does; returning True marks
        ' Ctrl+Enter as handled. Every other key goes to the base handling.
        If keyData = (Keys.Control Or Keys.Enter) Then
            Me.PreviewVoucher()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub frmAdditionalCostOfPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' In the designer no data is loaded, so the lookups that need a database are never run
            ' there.
            If Me.DesignMode Then Exit Sub
            Me.SetLanguage()
            Dim sEvent As String = "Load"
            Log.Log("ENTER " + sEvent, ELoglevel.LDEBUG)

            ApplyDevexSkin(True, EnumVoucherType.CostOfPurchase)


            ' Order matters: the lists must exist before a loaded voucher can select values in
            ' them, and the date default set here is overwritten when a saved voucher is loaded.
            Me.RefreshForm()
            Me.dtPaymentDate.Value = Me.StartDateTime
            ' False keeps the grid as GridLoad just set it up; the default True would Reset it and
            ' restore default column widths.
            Me.FillData(False)
            If VouchersID > 0 Then Me.LoadVoucher(VouchersID)
            ' Called directly with Nothing arguments, because the handler is not wired through a
            ' Handles clause.
            Me.cboCurrency_SelectedValueChanged(Nothing, Nothing)
            Log.Log("EXIT " + sEvent, ELoglevel.LDEBUG)
        Catch ex As Exception
            ' Any failure above is logged and reported once as "Form Load failed."; the form stays
            ' open with whatever was filled before the failure.
            DAL.ERR_HANDLER.WriteError(ex)
            Me.ShowMessageBoxError("Form Load failed.")
        End Try
    End Sub

    Protected Sub ConfigureDateControls()
        ConfigureDateControl(Me.dtPaymentDate, "tabPayment")
        ConfigureDateControl(Me.dtFilterDate, "tabPayment")
    End Sub

    Private Sub ExecuteOnlyOnce()

        Try

            Dim sEve As String = "frmQuickPayments.ExecuteOnlyOnce"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub FillPaymentAccount()

        Try
            Dim sEve As String = "frmQuickPayments.FillPaymentAccount"
            ' Like the other fill methods here, errors are written by ERR_HANDLER and swallowed,
            ' so a failed query leaves the combo as it was.
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
            ' The cash and bank ledgers (under Cash-in-hand, Bank Accounts or Bank OD A/c) the cost is paid from.
            Me.cboPaymentAccount.Fill(New BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER WHERE ParentID IN (@p0, @p1, @p2) ORDER BY Name", CInt(Global.BELMEVEL.Group.ePositonIndex.Cashinhand), CInt(Global.BELMEVEL.Group.ePositonIndex.BankSubs), CInt(Global.BELMEVEL.Group.ePositonIndex.BankODAccount)), "Name", "")

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub FillPartyAccount()

        Try
            Dim sEve As String = "frmQuickPayments.FillPartyAccount"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
            ' The party list and the grid's name lookup use the same table of every ledger,
            ' ordered by name.
            Me.cboPartyAccount.Fill(CostLedgers, "Name", "")

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub FillAppropriate()
        Try
            Dim sEve As String = "frmQuickPayments.FillAppropriate"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            ' FillData later sets the same combo's LookUpType to ProductCategory, matching the
            ' lookup loaded here.
            Common.FillComboFromDT(Me.cboAppropriateBy, Common.GetLookup_ProductCategory())

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub FillProject()
        Try
            Dim sEve As String = "frmQuickPayments.FillProject"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Common.FillComboFromDT(Me.cboProject, Common.GetLookup_Project())

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub
    Private Sub FillCurrency()
        Try
            Dim sEve As String = "frmQuickPayments.FillCurrency"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Common.FillComboFromDT(Me.cboCurrency, Common.GetLookupCurrency())
            ' Selects the currency whose value is 0, if the lookup has one; EmptyFill instead
            ' selects the first row's value.
            Me.cboCurrency.SelectedValue = 0

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub GridLoad()
        Try
            Dim sEve As String = "frmQuickPayments.GridLoad"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            ' Because the party list is filled here, each RefreshForm queries the ledgers again.
            FillPartyAccount()

            ConfigureGridCostGridColumn(Me.grd, Me.meNarration)


            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
            ' Unlike the plain fill methods, a grid failure is also shown to the user.
            Me.ShowMessageBoxError("Failed to load the grid.")
        End Try
    End Sub


    ''' <summary>
    ''' ResetGrid defaults to True; Load passes False so that the layout from GridLoad survives.
    ''' </summary>
    Private Sub FillData(Optional ByVal ResetGrid As Boolean = True)
        Try
            Dim sEvent As String = "Filldata"
            Log.Log("ENTER " + sEvent, ELoglevel.LDEBUG)
            ' The inner handler writes the error through ERR_HANDLER; the outer one only logs the
            ' message at debug level.
            Try

                If ResetGrid Then
                    If Me.grd IsNot Nothing Then
                        Me.grd.Reset()
                        Me.grd.DefaultColWidths()
                    End If
                End If

                '-----------------------------------------------------------------------------------------------------
                ' Clear all the filters
                '-----------------------------------------------------------------------------------------------------
                Me.dtFilterDate.DateValue = Common.LAST_DAY_NEXT_YEAR

                '-----------------------------------------------------------------------------------------------------
                ' Set default appropriate
                '-----------------------------------------------------------------------------------------------------
                Me.cboAppropriateBy.LookUpType = Common.Defination.enumLookUp.ProductCategory

                Log.Log("Calling RefreshForm", ELoglevel.LDEBUG)

                Log.Log("EXIT " + sEvent, ELoglevel.LDEBUG)

            Catch ex As Exception
                DAL.ERR_HANDLER.WriteError(ex)
            End Try
        Catch ex As Exception
            Log.Log("ERROR" + ex.Message, ELoglevel.LDEBUG)
        End Try


    End Sub

    Protected Overrides Sub Delete()
        Dim VoucherMasterID As Integer
        Log.Log(">>ENTER Delete 1", ELoglevel.LDEBUG)

        Try
            Dim dtBefore As Date = System.DateTime.Now

            If ApplicationGlobal.ADDITIONAL_COST_OF_PURCHASE_DB Then
                ' For an enum with an Integer underlying type, GetHashCode gives its numeric
                ' value, so this is the voucher type's number.
                VoucherMasterID = Common.GetIDByVoucherNo(EnumVoucherType.CostOfPurchase.GetHashCode, Me.txtVoucherNo.Text, "Delete", sFormID.Trim)
            End If

            Dim NwResult As DialogResult
            ' Only Yes goes on; No and Cancel leave the method before anything is deleted.
            NwResult = New BELMEVEL.UI.DialogBoxExtended().ShowConfirmationExtended(Le("Do you want to delete?"), Le("Delete Voucher"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If NwResult = Windows.Forms.DialogResult.Yes Then

                Dim pb As New frmProgress
                pb.Text = Le("Deleting Voucher...")
                pb.SetMessage(Le("Deleting voucher..."))
                pb.Show()
                pb.Refresh()
                pb.SetProgress(2)
            Else
                Exit Sub
            End If
            ' The voucher is identified by the text in txtVoucherNo together with Me.ID, so
            ' both must still describe the loaded voucher.
            Common.DeleteVoucher(Me.txtVoucherNo.Text, "FromDeleteVoucher", Me.ID, Me.sFormID.Trim, EnumVoucherType.CostOfPurchase)
            ' The voucher references are cleared before Close so that nothing on the closing form
            ' still holds them.
            Me.FormClosing()
            Me.Close()
            Dim dtAfter As Date = System.DateTime.Now

            ' The elapsed time covers the confirmation dialog as well as the deletion, since
            ' dtBefore is taken before the prompt.
            Log.Log(System.String.Concat("TRACE : Time required to Delete a ADDITIONAL COST OF PURCHASE voucher to master database: ", dtAfter - dtBefore), ELoglevel.LINFO)

        Catch ex As Exception
            ' Failures are logged and swallowed; if DeleteVoucher throws, the form stays open.
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
        Log.Log(">>EXIT Delete 1", ELoglevel.LDEBUG)
    End Sub

    Private Sub DeleteFromPurchaseVoucherInvoice()
        Try

            Dim sEve As String = "frmQuickPayments.DeleteFromPurchaseVoucherInvoice"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)

        End Try
    End Sub

    Private Sub DeleteFromPurchaseVoucher(ByVal v As IGeneralVoucher, ByVal EnteredAmount As Decimal, ByVal bIsCompleted As Boolean, ByVal VouchersID As Integer)
        Try
            Dim sEve As String = "frmQuickPayments.DeleteFromPurchaseVoucher"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Dim dtBefore As Date = System.DateTime.Now
            Dim dtAfter As Date = System.DateTime.Now
            Log.Log(System.String.Concat("TRACE : Time required to delete a Purchase voucher to master database: ", dtAfter - dtBefore), ELoglevel.LINFO)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub DeleteFromPurchaseInvoice(ByVal v As IInvoiceVoucher, ByVal EnteredAmount As Decimal, ByVal bIsCompleted As Boolean, ByVal VouchersID As Integer)
        Try
            Dim sEve As String = "frmQuickPayments.DeleteFromPurchaseInvoice"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps ShowNewVoucherNumber so that a failure to get a number is logged instead of thrown.
    ''' RefreshForm calls it, and so does LoadVoucher for a new voucher.
    ''' </summary>
    Private Sub DisplayNewVoucherNumber()
        Try
            Dim iVoucherNo As Integer


            Me.ShowNewVoucherNumber()

            Log.Log("frmVoucherBase : DisplayNewVoucherNumber() : ID :" & iVoucherNo, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Clears the entry fields for a new voucher. LoadVoucher calls it when the number passed is 0,
    ''' and ITransaction.EmptyFill forwards to it.
    ''' </summary>
    Protected Overloads Sub EmptyFill()
        Try
            dtPaymentDate.DateValue = Common.LAST_DAY_NEXT_YEAR

            Me.cboPaymentAccount.SelectedValue = ApplicationGlobal.vbNullString
            Me.cboPartyAccount.SelectedValue = ApplicationGlobal.vbNullString

            Me.chkOptional.Checked = False

            Me.cboProject.SelectedValue = ApplicationGlobal.vbNullString
            Me.meNarration.Properties.ReadOnly = True

            Me.meNarration.Text = ApplicationGlobal.vbNullString


            ' Picks the value in row 0 of the currency data source, so the first listed currency
            ' becomes the default.
            Me.cboCurrency.SelectedValue = Me.cboCurrency.Properties.GetDataSourceValue(Me.cboCurrency.Properties.ValueMember, 0)


            Me.txtChequeNo.Text = ApplicationGlobal.vbNullString

            Me.txtNameOnCheque.Text = ApplicationGlobal.vbNullString
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' The interface member forwards to the Overloads version above, so callers through
    ''' ITransaction get the same reset.
    ''' </summary>
    Private Sub ITransaction_EmptyFill() Implements ITransaction.EmptyFill
        EmptyFill()
    End Sub
    Protected Overrides Sub Save()
        Dim VoucherMasterID As Integer
        Log.Log(">>ENTER Save 1", ELoglevel.LDEBUG)
        Try
            Dim dtBefore As Date = System.DateTime.Now

            ' The ID is looked up only when ADDITIONAL_COST_OF_PURCHASE_DB is set.
            If ApplicationGlobal.ADDITIONAL_COST_OF_PURCHASE_DB Then
                VoucherMasterID = Common.GetIDByVoucherNo(EnumVoucherType.CostOfPurchase.GetHashCode, Me.txtVoucherNo.Text, "Save", sFormID.Trim)
            End If
            Me.meNarration.Focus()
            ' When validation fails, nothing is saved and the form stays open; only the timing
            ' line below is logged.
            If Me.isvalidcntrls() = True Then
                ' A failed SaveVoucher has already shown its reason. Exit Sub leaves straight
                ' away, so neither the timing line nor the exit line is logged.
                If Not SaveVoucher() Then Exit Sub

                Log.Log("There are no blank rows to save.", ELoglevel.LDEBUG)
                ' Reaching here means the voucher was stored, renumbered and announced through
                ' OnMasterSave, so the form marks itself CANCEL and closes.
                ChangeState(belmevel_Transaction_Enumerations.ENUM_STATE.CANCEL)
                Me.FormClosing()
                Me.Close()

            End If




            Dim dtAfter As Date = System.DateTime.Now

            Log.Log(System.String.Concat("TRACE : Time required to save a Cost Order voucher to master database: ", dtAfter - dtBefore), ELoglevel.LINFO)

        Catch ex As Exception
            ' Errors that SaveVoucher does not catch itself (anything other than an
            ' ApplicationException from voucher.Save) end here and are logged; the form stays
            ' open.
            Log.Log("ERROR:" + ex.StackTrace, ELoglevel.LDEBUG)
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
        Log.Log(">>EXIT Save 1", ELoglevel.LDEBUG)
    End Sub

    ''' <summary>The ledgers (ID, Name): the party's list and the costs typed in the grid by name.</summary>
    Private ReadOnly Property CostLedgers() As DataTable
        Get
            ' Not filtered by group, so any ledger can be named in the grid. The query runs on
            ' every access, including once per name check in grd_ValidateCell.
            Return New BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER ORDER BY Name")
        End Get
    End Property

    ''' <summary>
    ''' Saves the costs as a payment of the screen's voucher type: each grid row's ledger debited
    ''' with its amount, the payment account credited with their total, the party named on it.
    ''' False (with the reason shown) when a row names no ledger or nothing is paid.
    ''' </summary>
    Private Function SaveVoucher() As Boolean
        ' Commits the cell being edited, so a value typed but not yet confirmed is included in the
        ' rows read below.
        grd.SaveCurrentCellInfo()
        Dim ledgers As DataTable = CostLedgers
        ' A new Payment is built on every call from the header controls; the voucher number is
        ' whatever txtVoucherNo shows.
        voucher = New DRADEREL.Payment With {.VoucherTypeID = VoucherTypeID, .VoucherNumber = txtVoucherNo.Text, .VoucherDate = dtPaymentDate.Value, .Narration = meNarration.Text, .IsOptional = chkOptional.Checked}
        ' The party is optional; an empty selection (Nothing or DBNull) leaves PartyLedgerID and
        ' PartyName unset.
        If cboPartyAccount.SelectedValue IsNot Nothing AndAlso Not IsDBNull(cboPartyAccount.SelectedValue) Then
            voucher.PartyLedgerID = CInt(cboPartyAccount.SelectedValue)
            voucher.PartyName = cboPartyAccount.Text
        End If
        Dim total As Decimal
        ' Rows 1 to RowCount are read; row 0 holds the captions. For example, rows
        ' "Freight"/"120.50" and "Insurance"/"30", plus a blank last row, give two debit lines and
        ' a total of 150.50.
        For r As Integer = 1 To grd.RowCount
            Dim amount As Decimal
            ' Rows with no name, or with an amount Decimal.TryParse rejects under the current
            ' culture, are skipped without a message. Zero and negative amounts are accepted as
            ' typed.
            If grd(r, 1).Text.Trim() = String.Empty OrElse Not Decimal.TryParse(grd(r, 2).Text, amount) Then Continue For
            ' Quotes are doubled so that a name containing an apostrophe still forms a valid
            ' filter. DataTable comparisons ignore case unless CaseSensitive is set, and with
            ' duplicate names the first match is used.
            Dim found As DataRow() = ledgers.Select("Name = '" & grd(r, 1).Text.Trim().Replace("'", "''") & "'")
            ' One unknown name stops the whole save before anything is written, so no partial
            ' voucher is stored.
            If found.Length = 0 Then
                ShowErrorMsgBox("No ledger of that name: " & grd(r, 1).Text)
                Return False
            End If
            ' IsDeemedPositive True marks a cost line; FillData1 depends on this flag to tell cost
            ' lines apart from the payment line.
            voucher.LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = CInt(found(0)("ID")), .LedgerName = CStr(found(0)("Name")), .Amount = amount, .IsDeemedPositive = True})
            total += amount
        Next
        ' One credit line for the sum of the accepted rows, 150.50 in the example above. If no
        ' payment account is selected, the If operator gives ledger ID 0.
        voucher.LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = CInt(If(cboPaymentAccount.SelectedValue, 0)), .LedgerName = cboPaymentAccount.Text, .Amount = total, .IsDeemedPositive = False})
        Try
            voucher.Save()
        Catch ex As ApplicationException
            ShowErrorMsgBox(frmVoucher.ErrorText(ex.Message))
            Return False
        End Try
        Using numbering As New Global.BELMEVEL.NumberingVoucher()
            ' Renumbering needs the ID the save just assigned, so it must follow voucher.Save;
            ' Using disposes the numbering object afterwards.
            numbering.ReNumberVoucherWhenVoucherInsert(voucher.ID)
        End Using
        ' Announces the stored voucher's ID with Success True so that listeners can react.
        OnMasterSave(New MasterSaveEventArgs With {.VouchersID = voucher.ID, .Success = True})
        Return True
    End Function

    Private Sub SavePurchaseVoucher(ByVal v As IGeneralVoucher, ByVal EnteredAmount As Decimal, ByVal bIsCompleted As Boolean, ByVal VouchersID As Integer)
        Try
            Dim sEve As String = "frmQuickPayments.SavePurchaseVoucher"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Dim dtBefore As Date = System.DateTime.Now
            ' Only v.Save sits between the two timestamps, so the logged span is the save alone; a
            ' failure is logged and not rethrown.
            v.Save()
            Dim dtAfter As Date = System.DateTime.Now
            Log.Log(System.String.Concat("TRACE : Time required to save a Purchase voucher to master database: ", dtAfter - dtBefore), ELoglevel.LINFO)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub SavePurchaseInvoice(ByVal v As IInvoiceVoucher, ByVal EnteredAmount As Decimal, ByVal bIsCompleted As Boolean, ByVal VouchersID As Integer)
        Try
            Dim sEve As String = "frmQuickPayments.SavePurchaseInvoice"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Dim dtBefore As Date = System.DateTime.Now


            Dim dtAfter As Date = System.DateTime.Now
            Log.Log(System.String.Concat("TRACE : Time required to save a Purchase voucher to master database: ", dtAfter - dtBefore), ELoglevel.LINFO)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

#Region "Control Level Events"
   
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)


    End Sub
    Private Sub grd_CheckBoxClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Private Sub grd_CurrentCellKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

  
    Private Sub grd_DrawCell(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridDrawCellEventArgs)
    End Sub

    ''' <summary>A cost's ledger must exist; a cost entered on the last row opens the next.</summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, _
           ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        ' A non-blank name in column 1 must match a ledger, compared the same way as in
        ' SaveVoucher. Cancel = True rejects the value, and a rejected name never adds a row.
        If colIndex = 1 AndAlso value.Trim() <> String.Empty AndAlso CostLedgers.Select("Name = '" & value.Trim().Replace("'", "''") & "'").Length = 0 Then
            grd.Notify(Text, "No ledger of that name.", rowIndex, colIndex)
            Cancel = True
        ElseIf rowIndex >= grd.RowCount AndAlso value.Trim() <> String.Empty Then
            grd.RowCount = rowIndex + 1
        End If
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, _
           ByVal ID As Integer)
    End Sub

#End Region

    Private Sub DisplayCurrencyForm()
        Dim sTransactionPanelName As String = "frmAdditionalCostOfPurchase"
        ' Opens the shared currency form in its exchange-from-purchase view, naming this form as
        ' the caller.
        BELMEVEL.ApplicationGlobal.DisplayCurrencyForm(CurrencyMaster.ENUM_CURRENCY_VIEW.CurrencyExchangeFromPurchase, sTransactionPanelName, "")

    End Sub
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function

    Private Sub frmAdditionalCostOfPurchase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            Dim sEve As String = "frmQuickPayments.Paint"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

#Region " Resize Events "
    Private Sub frmAdditionalCostOfPurchase_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            Dim sEve As String = "frmQuickPayments.frmQuickPayments_Resize"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub
#End Region

#Region "FillData Methods"

#Region "Ledger Related"
    Private Sub SetCurBalanceOfLedgerCombo(ByVal ID As Integer, ByVal lbl As System.Windows.Forms.Label)
        Try
            Dim Sign As String
            Dim dAmount As Decimal

            Sign = ApplicationGlobal.vbNullString


            Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name & " Enter : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
            'NOTE: cboLedger you will get as a parameter

            Dim sCurrencyName As String
            Dim dExchangeRate As Decimal

            If ApplicationGlobal.IsCurrencyEnabled() Then
                sCurrencyName = ""
                dExchangeRate = 1
            Else
                sCurrencyName = ""
                dExchangeRate = 1
            End If

            Dim ds As DataSet = GetLedgerDetails(ID)


            ' Sign rule: a positive balance is labelled with sCredit, a negative one with sDebit,
            ' and zero gets no sign. For example, 250 with rate 1 shows "250 " followed by the
            ' credit mark.
            If dAmount = 0 Then
                Sign = ApplicationGlobal.vbNullString
            ElseIf dAmount > 0 Then
                Sign = Common.sCredit
            Else
                Sign = Common.sDebit
            End If
            ' The figure shown is the balance times the exchange rate; both branches above set the
            ' rate to 1.
            lbl.Text = CStr(dAmount * dExchangeRate) & " " & Sign


            If ApplicationGlobal.IsCurrencyEnabled() AndAlso Not sCurrencyName Is Nothing AndAlso Not sCurrencyName Is ApplicationGlobal.vbNullString Then

                lbl.Text = CStr(dAmount)
            End If

            ' The colour comes from GetBalanceDisplayColor for the same amount and ledger.
            lbl.ForeColor = GetBalanceDisplayColor(dAmount, ID)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub


    Private Function GetCurrentVoucherAmount(ByVal ID As Integer) As Decimal
        Try
            Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name & " Enter : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Dim dAmount As Decimal

            Dim nRow As Integer = ((Me.grd.Row))


            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
            Return dAmount

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
            Return 0
        End Try
    End Function


    Private Function IsBalanceToBeShownInRed(ByVal dAmount As Decimal, ByVal LedgerID As Integer) As Boolean

        Try
            Dim dType As Transactions.TransactionGlobal.TransactionType = Transactions.TransactionGlobal.GetLedgerNature(LedgerID)
            Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name & " Enter : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

            If (dType = Transactions.TransactionGlobal.TransactionType.Expense) AndAlso (dAmount > 0) Then
                Return False

            ElseIf (dType = Transactions.TransactionGlobal.TransactionType.Income) AndAlso (dAmount < 0) Then
                Return False

            Else
                Return False
            End If

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Function

    Private Function IsLedgerOfTypeCashBank(ByVal LedgerID As Integer) As Boolean
        Try
            Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name & " Enter : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

            ' True only for an Assets ledger that GetTallyLikeBSHead places under the Cash or Bank
            ' group; any error gives False.
            If GetLedgerNature(LedgerID) = TransactionType.Assets AndAlso GetTallyLikeBSHead(LedgerID, CLng(enumFixedLedgerGroup.Cash), CLng(enumFixedLedgerGroup.Bank)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
            Return False
        End Try
    End Function

    Private Sub cboPaymentAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim sEve As String = "frmQuickPayments.Paymentaccount" & " KeyDown : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            ' Enter is turned into Tab to move to the next field; Handled stops the combo from
            ' acting on Enter itself.
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
                e.Handled = True

            End If
            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub RaisePaymentAccountSelectedValueChanged()

        Try
            Dim sEve As String = "frmQuickPayments.RaisePaymentAccountSelectedValueChanged"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            'NOTE : cboPaymentAccount will get passed as parameter
            Me.SetCurBalanceOfLedgerCombo(CInt(Me.cboPaymentAccount.SelectedValue), Me.lblPaymentCurrentBalance)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub cboPaymentAccount_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim sEve As String = "frmQuickPayments.Paymentaccount" & " SelectedValueChanged : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            ' The payment balance label is hidden here, while the party handler shows its own
            ' label after updating it.
            Me.lblPaymentCurrentBalance.Visible = False
            Me.RaisePaymentAccountSelectedValueChanged()
            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub cboPartyAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim sEve As String = "frmQuickPayments.PartyAccount" & " KeyDown : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            If e.KeyCode = Keys.Enter Then
            End If

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub cboPartyAccount_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim sEve As String = "frmQuickPayments.PartyAccount" & " SelectedValueChanged : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)


            ' Same balance routine as the payment account, but written to the party's label, which
            ' is then made visible.
            Me.SetCurBalanceOfLedgerCombo(CInt(Me.cboPartyAccount.SelectedValue), Me.lblPartyCurrentBalance)
            Me.PartyPreviousNarration()

            Me.lblPartyCurrentBalance.Visible = True

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub
#End Region

    Private Sub chkDueDateFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDueDateFilter.CheckedChanged
    End Sub

#End Region

    Private Sub cboProject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim sEve As String = "frmQuickPayments.Project" & " KeyDown : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
                e.Handled = True

            End If

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub cboProject_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim sEve As String = "frmQuickPayments.Project" & " SelectedValueChanged : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub


#Region "Accounting Months Header Related Methods"

    Private Sub dtFilterDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name & " : "
        Log.Log(">> Enter :" & sEve, ELoglevel.LDEBUG)
    End Sub

#End Region

    Protected Overrides Sub LoadVoucher(ByVal VouchNo As Integer)
        Dim VouchersID As Integer
        Try


            Log.Log(">>ENTER LoadVoucher 1", ELoglevel.LDEBUG)




            ' 0 means a new voucher: show the next number and clear the fields. Load calls this
            ' only when VouchersID is above zero.
            If VouchNo = 0 Then
                Me.DisplayNewVoucherNumber()
                Me.ExecuteOnlyOnce()
                Me.EmptyFill()

            Else

                ' Any other value is taken as the ID of a saved voucher and loaded into the form.
                Me.FillData1(VouchNo)
            End If



        Catch ex As Exception

            DAL.ERR_HANDLER.WriteError(ex)

        End Try
        Log.Log(">>EXIT LoadVoucher 1", ELoglevel.LDEBUG)
    End Sub


    Private Sub FillData1(ByVal iVouchersID As Integer, Optional ByVal IsFromLoadVoucher As Boolean = False)
        Log.Log(">>ENTER FILLDATA1 1", ELoglevel.LDEBUG)
        Try

            If IsFromLoadVoucher Then

            End If
            ' The saved payment: its header, the account it was paid from (its credit line), the
            ' party and the costs (its debit lines) in the grid.
            MyBase.LoadVoucher(iVouchersID)
            ' CType throws InvalidCastException if the stored voucher is not a GeneralVoucher; the
            ' handler below logs it and leaves the form partly filled.
            voucher = CType(DRADEREL.Voucher.GetVoucher(iVouchersID), DRADEREL.GeneralVoucher)
            Document = voucher
            txtVoucherNo.Text = voucher.VoucherNumber
            dtPaymentDate.Value = voucher.VoucherDate
            meNarration.Text = voucher.Narration
            chkOptional.Checked = voucher.IsOptional
            ' A PartyLedgerID of 0 means no party was saved, so the party combo is left as it was.
            If voucher.PartyLedgerID <> 0 Then cboPartyAccount.SelectedValue = voucher.PartyLedgerID
            ' Cost lines are the ones with IsDeemedPositive True, kept in the order the voucher
            ' returns them.
            Dim costs As List(Of AccountingAllocation) = voucher.AccountingAllocations.Where(Function(a) a.IsDeemedPositive).ToList()
            Dim ledgers As DataTable = CostLedgers
            ' One spare row after the costs. For example, two costs give RowCount 3: rows 1 and 2
            ' are filled and row 3 is cleared for a new entry.
            grd.RowCount = costs.Count + 1
            For r As Integer = 1 To grd.RowCount
                ' The name is looked up by ID in CostLedgers. If that ledger no longer exists,
                ' indexing the empty result throws, and the rows after it stay unfilled.
                grd(r, 1).Text = If(r <= costs.Count, CStr(ledgers.Select("ID = " & costs(r - 1).LedgerID)(0)("Name")), String.Empty)
                ' "0.00" writes, for example, 120.5 as "120.50" in the current culture, which
                ' SaveVoucher's TryParse reads back.
                grd(r, 2).Text = If(r <= costs.Count, costs(r - 1).Amount.ToString("0.00"), String.Empty)
            Next
            ' Every credit line sets the combo in turn, so with more than one the last wins;
            ' SaveVoucher writes exactly one.
            For Each AA As AccountingAllocation In voucher.AccountingAllocations.Where(Function(a) Not a.IsDeemedPositive)
                cboPaymentAccount.SelectedValue = AA.LedgerID
            Next

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try


        Log.Log(">>EXIT FILLDATA1 1", ELoglevel.LDEBUG)

    End Sub

#Region "Miscellaneous Functions"


    Private Function GetTotal() As Decimal
        Try
            Dim sEve As String = "frmQuickPayments.GetTotal"
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
            Return 0

        End Try
    End Function

#End Region

#Region "ITrackFeatures Implementation"

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Me.sWID
    End Function

    Public Overloads Function GetShortcutKeys() As System.Collections.ArrayList Implements IShortcutKeys.GetShortcutKeys
    End Function

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
        Try
            Dim sEvent As String = "frmQuickPayments.FeaturesChanged"
            Log.Log("ENTER " + sEvent, ELoglevel.LDEBUG)

            Log.Log("EXIT " + sEvent, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub
#End Region

#Region " Customer/Employee Related "

    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        Dim sEve As String = ""
        Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
    End Sub
#Region " Date Changed Events "
    Private Sub dtPaymentDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name & " : "
        Log.Log(">> Enter :" & sEve, ELoglevel.LDEBUG)

    End Sub


#End Region


#End Region
    Private Sub cboCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim sEve As String = "frmQuickPayments.Currency" & " KeyDown : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
                e.Handled = True


            End If
            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub
    Private Sub cboCurrency_ProcessTabKey(ByVal forward As Boolean)
        Log.Log("forward" + forward.ToString(), ELoglevel.LDEBUG)
    End Sub
    Private Sub cboCurrency_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim sEve As String = "frmQuickPayments.Currency" & " SelectedValueChanged : "
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub grd_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub meNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles meNarration.KeyDown
        Try
            Dim sEve As String = "frmQuickPayments.meNarration KeyDown"


            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            If e.KeyCode = Keys.Enter Then
                ' Enter in the narration saves only when validation passes; Save then validates
                ' again before storing.
                If Me.IsClearForTransaction() = True Then

                    Me.Save()
                End If
            End If

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Private Sub PartyPreviousNarration()

        Try
            Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)

            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try

    End Sub

    Private Sub VoucherTypePreviousNarration()

        Try
            Dim sEve As String = Reflection.MethodBase.GetCurrentMethod.Name
            Log.Log(">> Enter : " + sEve, ELoglevel.LDEBUG)
            Log.Log("<< Exit : " + sEve, ELoglevel.LDEBUG)
        Catch ex As Exception
            DAL.ERR_HANDLER.WriteError(ex)
        End Try
    End Sub

    Protected Overrides Sub PreviewVoucher()

    End Sub

    ''' <summary>
    ''' Row 0 is the caption row and row 1 the first cost row, matching the layout set in
    ''' ConfigureGridCostGridColumn and the loops in SaveVoucher and FillData1.
    ''' </summary>
    Private Enum EROW As Integer
        ColHeader = 0
        StartRow = 1
    End Enum
    Private Enum ECOL As Integer
        Extra = 0
        InvoiceDate = 1
        Vendor = 2
        RefNo = 3
        AmtDue = 4
        AmtToPay = 5
        Check = 6
    End Enum

End Class
