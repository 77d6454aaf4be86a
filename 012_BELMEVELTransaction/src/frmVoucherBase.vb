Imports System.ComponentModel
Imports System.Data.SqlClient

''' <summary>
''' The voucher screens' base (payment, receipt, POS, stock/physical-stock/manufacturing journals,
''' excise, additional cost...): the program's screen with a title, a button bar (New, Save,
''' Delete, Previous, Next, Print, Preview, Insert, Help, Close) whose buttons call the
''' overridable Save/Delete/LoadVoucher/PreviewVoucher, the voucher being entered (Document /
''' IVoucher, VouchersID) and the save helpers the screens share: one SQL transaction
''' (BeginTrans, ExecuteNonQueryInTrans, CommitTrans), the voucher number, the master-saved
''' notice (OnMasterSave -> AfterMasterSave2) and error messages.
''' </summary>
Public Class frmVoucherBase
    Inherits UI.BaseScreen

    ''' <summary>Raised when a voucher was saved (after AfterMasterSave2 ran).</summary>
    Public Event MasterSaved(ByVal sender As Object, ByVal e As MasterSaveEventArgs)

#Region " Controls "
    Protected WithEvents pnlButtons As FlowLayoutPanel
    Protected WithEvents btnNew As Button
    Protected WithEvents btnSave As Button
    Protected WithEvents btnDelete As Button
    Protected WithEvents btnPrev As Button
    Protected WithEvents btnNext As Button
    Protected WithEvents btnInsert As Button
    Protected WithEvents btnPrint As Button
    Protected WithEvents btnPreview As Button
    Protected WithEvents btnAttachments As Button
    Protected WithEvents btnUserButton1 As Button
    Protected WithEvents btnHelp As Button
    Protected WithEvents btnOk As Button
    Protected WithEvents btn_Cancel As Button
    Protected WithEvents btnClose As Button
    Protected WithEvents pnl_grdContainer As Panel
    Protected WithEvents pnl_Dtls As Panel
    Protected WithEvents pnl_GridTop As Panel
    Protected WithEvents pnl_Bottom As Panel
    Protected WithEvents pnlPort As Panel
    Protected WithEvents lbl_Show_printSetup As LinkLabel
    Protected scHelp As HelpProvider
#End Region

#Region " State "
    Private _document As DRADEREL.Voucher
    Private _iVoucher As BELMEVEL.IVoucher
    Private _connection As SqlConnection
    Private _transaction As SqlTransaction

    ''' <summary>The voucher's ID in the database; 0 while a new voucher is entered.</summary>
    Public Property VouchersID() As Integer
    Protected VoucherTypeID As Integer
    ''' <summary>The kind (EntityType) of voucher Prev/Next step through; empty: every voucher of the type.</summary>
    Protected PrevNextEntityType As String = String.Empty
    ''' <summary>The screen's number (as the window lists know it) and its caption.</summary>
    Protected FormID As Integer
    Protected sFormID As String = String.Empty
    Protected WindowTitle As String = String.Empty
    ''' <summary>The columns of the voucher list the screen offers (id##caption*width... as the lists read them).</summary>
    Protected ListColumns As String = String.Empty
    Protected AutoNumber As Boolean
    ''' <summary>The voucher list of the screen: its groups, the procedure that lists the vouchers and that procedure's parameters.</summary>
    Protected GroupList As String()
    Protected ListSP As String = String.Empty
    Protected ListSPParams As FilterParam()
    Protected SaveMasterTime As Boolean = True
    Protected PageSignature As String = String.Empty
    Protected IsChildForm As Boolean
    Protected IsSaved As Boolean
    Protected DocumentHasNoErrors As Boolean
    Protected InActive As Boolean
    Protected IsLoadCompleted As Boolean
    Protected IsFormValidated As Boolean = True
    Protected IsValidating As Boolean
    Protected LoadDataOnValidating As Boolean = True
    Protected BrandingNeeded As Boolean
    Protected ProgressMessage As String = String.Empty
    Protected StartDateTime As Date = Date.Today
    Protected ChequeNumber As String = String.Empty
    Protected ChequeDate As Date
    Protected AccountBookIDs As Integer() = New Integer() {0}
    Protected ShortcutKeys As New ArrayList
    ''' <summary>True while the user is changing the entry (the screens set it as keys come in).</summary>
    Protected IsEdited As Boolean
    ''' <summary>True once the voucher on screen was changed and not yet saved.</summary>
    Protected IsVoucherModified As Boolean

    ''' <summary>The voucher being entered.</summary>
    Protected Property Document() As DRADEREL.Voucher
        Get
            Return _document
        End Get
        Set(ByVal value As DRADEREL.Voucher)
            _document = value
            If value IsNot Nothing Then _iVoucher = value
        End Set
    End Property

    ''' <summary>The voucher being entered, through its contract.</summary>
    Protected Property IVoucher() As BELMEVEL.IVoucher
        Get
            Return _iVoucher
        End Get
        Set(ByVal value As BELMEVEL.IVoucher)
            _iVoucher = value
            _document = TryCast(value, DRADEREL.Voucher)
        End Set
    End Property

    ''' <summary>True when an existing voucher is open (VouchersID set).</summary>
    Protected ReadOnly Property IsInEditMode() As Boolean
        Get
            Return VouchersID > 0
        End Get
    End Property

    ''' <summary>A new voucher takes its number automatically only when AutoNumber is on.</summary>
    Protected Overridable ReadOnly Property AutoNumberOK() As Boolean
        Get
            Return AutoNumber
        End Get
    End Property
#End Region

    ''' <summary>Moves the cursor to the control (Enter on a header field goes on to the grid).</summary>
    Protected Sub MoveCursor(ByVal target As Control)
        If target IsNot Nothing AndAlso target.CanFocus Then target.Focus()
    End Sub

    ''' <summary>A voucher screen for the voucher type (by id).</summary>
    Public Sub New(ByVal iVoucherTypeID As Integer)
        Me.New()
        VoucherTypeID = iVoucherTypeID
    End Sub

    ''' <summary>A voucher screen for the voucher type (by abbreviation and id).</summary>
    Public Sub New(ByVal sVoucherTypeAbbr As String, ByVal iVoucherTypeID As Integer)
        Me.New(iVoucherTypeID)
    End Sub

    Public Sub New()
        MyBase.New()
        pnlButtons = New FlowLayoutPanel With {.Name = "pnlButtons", .Dock = DockStyle.Bottom, .Height = 30, .FlowDirection = FlowDirection.RightToLeft}
        btnClose = NewButton("btnClose", "&Close")
        btn_Cancel = NewButton("btn_Cancel", "Cancel")
        btnOk = NewButton("btnOk", "&OK")
        btnHelp = NewButton("btnHelp", "&Help")
        btnUserButton1 = NewButton("btnUserButton1", String.Empty)
        btnUserButton1.Visible = False
        btnAttachments = NewButton("btnAttachments", "A&ttach")
        btnPreview = NewButton("btnPreview", "Pre&view")
        btnPrint = NewButton("btnPrint", "&Print")
        btnInsert = NewButton("btnInsert", "&Insert")
        btnNext = NewButton("btnNext", "Ne&xt")
        btnPrev = NewButton("btnPrev", "Pre&v")
        btnDelete = NewButton("btnDelete", "&Delete")
        btnSave = NewButton("btnSave", "&Save")
        btnNew = NewButton("btnNew", "&New")
        btn_Cancel.Visible = False
        btnOk.Visible = False
        pnl_grdContainer = New Panel With {.Name = "pnl_grdContainer", .Dock = DockStyle.Fill}
        pnl_GridTop = New Panel With {.Name = "pnl_GridTop", .Dock = DockStyle.Top, .Height = 0}
        pnl_Dtls = New Panel With {.Name = "pnl_Dtls", .Dock = DockStyle.Bottom, .Height = 0}
        pnl_Bottom = New Panel With {.Name = "pnl_Bottom", .Dock = DockStyle.Bottom, .Height = 0}
        pnlPort = New Panel With {.Name = "pnlPort", .Dock = DockStyle.Bottom, .Height = 0}
        lbl_Show_printSetup = New LinkLabel With {.Name = "lbl_Show_printSetup", .Text = "Print setup", .AutoSize = True, .Visible = False}
        scHelp = New HelpProvider
        pnlPort.Controls.Add(lbl_Show_printSetup)
        Controls.Add(pnl_grdContainer)
        Controls.Add(pnl_GridTop)
        Controls.Add(pnl_Dtls)
        Controls.Add(pnl_Bottom)
        Controls.Add(pnlPort)
        Controls.Add(pnlButtons)
        KeyPreview = True
        baseControls = Controls.Cast(Of Control)().ToArray()
    End Sub

    ''' <summary>The form's own controls once the base has built them; the screen's designer adds the others.</summary>
    Private ReadOnly baseControls As Control()

    ''' <summary>
    ''' The controls the screen's designer put on the form go into the grid panel, which docks
    ''' beside the side bar, so the base's panels do not hide them.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        For Each c As Control In Controls.Cast(Of Control)().Except(baseControls).ToList()
            pnl_grdContainer.Controls.Add(c)
        Next
        pnl_grdContainer.BringToFront()
        MyBase.OnLoad(e)
    End Sub

    Private Function NewButton(ByVal name As String, ByVal text As String) As Button
        Dim b As New Button With {.Name = name, .Text = text, .AutoSize = True}
        pnlButtons.Controls.Add(b)
        Return b
    End Function

#Region " Overridables "
    ''' <summary>Saves the voucher on screen.</summary>
    Protected Overridable Sub Save()
    End Sub

    ''' <summary>Deletes the voucher on screen.</summary>
    Protected Overridable Sub Delete()
    End Sub

    ''' <summary>Shows the voucher with this ID (0: a new, empty voucher).</summary>
    Protected Overridable Sub LoadVoucher(ByVal iVouchersID As Integer)
        VouchersID = iVouchersID
    End Sub

    ''' <summary>Shows the voucher given as an object (its ID boxed).</summary>
    Protected Overridable Sub LoadVoucher(ByVal obj As Object)
        LoadVoucher(CInt(obj))
    End Sub

    Protected Overridable Sub PreviewVoucher()
    End Sub

    Protected Overridable Sub Memorize()
    End Sub

    Protected Overridable Sub PrintAfterSavingVoucher(ByVal sGUID As String)
    End Sub

    ''' <summary>Called after a voucher was saved, with what was saved.</summary>
    Protected Overridable Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
    End Sub

    ''' <summary>Clears the screen for a new voucher.</summary>
    Protected Overridable Sub EmptyFill()
    End Sub

    ''' <summary>True when the screen's entries may be saved.</summary>
    Protected Overridable Function ValidateForm() As Boolean
        Return True
    End Function
#End Region

#Region " Save helpers "
    ''' <summary>Tells the screen a voucher was saved: AfterMasterSave2, then the MasterSaved event.</summary>
    ''' <summary>The next voucher number of the type on that date (numbering of the voucher type).</summary>
    Protected Function GetNewVoucherNumber(ByVal voucherDate As Date, ByVal voucherTypeID As Integer) As String
        Return Global.BELMEVEL.NumberingVoucher.GetNewVoucherNumber(voucherDate, voucherTypeID)
    End Function

    ''' <summary>The next voucher number of the screen's voucher type today.</summary>
    Protected Function GetNewVoucherNumber() As String
        Return GetNewVoucherNumber(Date.Today, VoucherTypeID)
    End Function

    Protected Sub OnMasterSave(ByVal e As MasterSaveEventArgs)
        IsSaved = True
        AfterMasterSave2(e)
        RaiseEvent MasterSaved(Me, e)
    End Sub

    ''' <summary>Marks the start of a save.</summary>
    Protected Sub IStartSavingVoucher()
        IsSaved = False
    End Sub

    ''' <summary>Marks the voucher with this ID as saved.</summary>
    Protected Sub ISavedVoucher(ByVal iVouchersID As Integer)
        VouchersID = iVouchersID
        IsSaved = True
    End Sub

    ''' <summary>Opens a connection to the company database and starts a transaction on it.</summary>
    Protected Sub BeginTrans()
        _connection = New SqlConnection(SqlClientConnectionString(GetDatabase()))
        _connection.Open()
        _transaction = _connection.BeginTransaction()
    End Sub

    ''' <summary>Runs a statement inside the transaction BeginTrans started; the rows it touched.</summary>
    Protected Function ExecuteNonQueryInTrans(ByVal sql As String) As Integer
        Using cmd As New SqlCommand(sql, _connection, _transaction)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>Runs a statement with parameters (@p0, @p1...) inside the open transaction; its first value.</summary>
    Private Function ExecuteScalarInTrans(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cmd As New SqlCommand(sql, _connection, _transaction)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Guess: writes one accounting allocation (ledger, amount, narration, instrument) of the voucher
    ''' in the open transaction and gives its new id; ParentID links it to the allocation it offsets, bDeemedPositive makes it a debit.
    ''' </summary>
    Protected Function InsertAccountingAllocations(ByVal iVoucherTypeID As Integer, ByVal iVouchersID As Integer, ByVal dVoucherDate As Date, ByVal iLedgerID As Integer, ByVal dAmount As Decimal, ByVal iParentID As Integer, ByVal sNarration As String, Optional ByVal dAccrualDate As Date = Nothing, Optional ByVal sInstrumentNo As String = Nothing, Optional ByVal dInstrumentDate As Date = Nothing, Optional ByVal iCostCentreID As Integer = 0, Optional ByVal iCurrencyID As Integer = 0, Optional ByVal dForexAmount As Decimal = 0, Optional ByVal sChqNo As String = Nothing, Optional ByVal bDeemedPositive As Boolean = False) As Integer
        Return CInt(ExecuteScalarInTrans("INSERT INTO AccountingAllocations (VouchersID, LedgerID, Amount, ParentID, Narration, AccrualDate, InstrumentNo, InstrumentDate, DeemedPositive) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8); SELECT SCOPE_IDENTITY()", _
            iVouchersID, iLedgerID, dAmount, iParentID, sNarration, If(dAccrualDate = Nothing, Nothing, CObj(dAccrualDate)), If(sChqNo, sInstrumentNo), If(dInstrumentDate = Nothing, Nothing, CObj(dInstrumentDate)), bDeemedPositive))
    End Function

    ''' <summary>
    ''' Writes the voucher's master row (type, date, narration, amount) in the open transaction,
    ''' keeps its id in VouchersID and links the given allocation to it. False when nothing was written.
    ''' A saved voucher (VouchersID set) keeps its row and id: the row takes the new values and the lines
    ''' saved before go (with their debit/credit details), for the screen to write them again.
    ''' </summary>
    Protected Function InsertVoucherMaster(ByVal iVoucherTypeID As Integer, ByVal dVoucherDate As Date, ByVal iAccountingAllocationID As Integer, Optional ByVal iPartyLedgerID As Integer = 0, Optional ByVal sVoucherNo As String = Nothing, Optional ByVal Narration As String = Nothing, Optional ByVal TransactionAmount As Decimal = 0) As Boolean
        Dim id As Object = ExecuteScalarInTrans(If(VouchersID > 0, "DELETE FROM VoucherDebitCreditDetails WHERE AccountingAllocationID IN (SELECT AccountingAllocationsID FROM AccountingAllocations WHERE VouchersID = @p5); DELETE FROM AccountingAllocations WHERE VouchersID = @p5; " & _
            "UPDATE Vouchers SET VoucherTypesID = @p0, VoucherDate = @p1, VoucherNumber = @p2, Narration = @p3, Amount = @p4 WHERE VouchersID = @p5; SELECT VouchersID FROM Vouchers WHERE VouchersID = @p5", _
            "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, VoucherNumber, Narration, Amount) VALUES (@p0, @p1, @p2, @p3, @p4); SELECT SCOPE_IDENTITY()"), _
            iVoucherTypeID, dVoucherDate, sVoucherNo, Narration, TransactionAmount, VouchersID)
        If id Is Nothing OrElse IsDBNull(id) Then Return False
        VouchersID = CInt(id)
        ExecuteScalarInTrans("UPDATE AccountingAllocations SET VouchersID = @p0 WHERE AccountingAllocationsID = @p1", VouchersID, iAccountingAllocationID)
        Return True
    End Function

    ''' <summary>Guess: records that the debit ledger was set off against the credit ledger for the amount (the two allocations named). False on failure.</summary>
    Protected Function InsertVoucherDebitCreditDetails(ByVal iVoucherTypeID As Integer, ByVal iDebitLedgerID As Integer, ByVal iCreditLedgerID As Integer, ByVal dAmount As Decimal, ByVal iAllocationID As Integer, ByVal iParentAllocationID As Integer) As Boolean
        Try
            Dim db As New Global.BELMEVEL.DBMisc()
            db.ExecSQLQuery("INSERT INTO VoucherDebitCreditDetails (VoucherTypeID, DebitLedgerID, CreditLedgerID, Amount, AccountingAllocationID, ParentAccountingAllocationID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", iVoucherTypeID, iDebitLedgerID, iCreditLedgerID, dAmount, iAllocationID, iParentAllocationID)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Guess: the account book (voucher series) the screen posts to, as its id and screen know it.</summary>
    Protected Function GetAccountBookInfoObject(ByVal accountBookID As Integer, ByVal formID As Integer, ByVal owner As Form) As AccountBook
        Return New AccountBook With {.ID = accountBookID, .FormID = formID}
    End Function

    ''' <summary>The look of the screen (font and colours the designers set).</summary>
    Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    ''' <summary>The shortcut key manager of the screen and whether its shortcuts are on (stored).</summary>
    Public Property ShortcutKeyManager1 As Object
    Public Property ShortcutsEnabled As Boolean = True

    ''' <summary>The company's features changed: the screen shows or hides what depends on them (refreshes itself).</summary>
    Public Overridable Sub FeaturesChanged()
        Me.Refresh()
    End Sub

    ''' <summary>The attachment chosen on the screen (0 when none).</summary>
    Protected AttachmentID As Integer

    ''' <summary>Hands the attachment chosen on the screen to the voucher being saved.</summary>
    Protected Sub SetAttachmentIDOnVoucher()
        If Document IsNot Nothing Then Document.AttachmentId = AttachmentID
    End Sub

    ''' <summary>
    ''' Writes the voucher's master row (type, date, the number in numberColumn of the row the
    ''' screen filled, when it has one; a saved voucher's row takes the date and number) and reports the save (OnMasterSave) with its id.
    ''' </summary>
    Protected Sub SaveMaster(ByVal numberColumn As String, ByVal dt As DataTable)
        Dim number As String = Nothing
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 AndAlso dt.Columns.Contains(numberColumn) Then number = CStr(dt.Rows(0)(numberColumn) & "")
        BeginTrans()
        Try
            If VouchersID > 0 Then
                ExecuteScalarInTrans("UPDATE Vouchers SET VoucherDate = @p0, VoucherNumber = @p1 WHERE VouchersID = @p2", StartDateTime, number, VouchersID)
            ElseIf Not InsertVoucherMaster(VoucherTypeID, StartDateTime, 0, , number) Then
                RollbackTrans()
                Exit Sub
            End If
            CommitTrans()
        Catch
            RollbackTrans()
            Throw
        End Try
        OnMasterSave(New MasterSaveEventArgs With {.VouchersID = VouchersID, .Success = True})
    End Sub

    ''' <summary>Add while a new voucher is entered, Edit once it has an id.</summary>
    Protected ReadOnly Property FormEditMode() As Editmode
        Get
            Return If(VouchersID > 0, Editmode.Edit, Editmode.Add)
        End Get
    End Property

    ''' <summary>Ends editing of the active control (its value is validated and kept).</summary>
    Protected Sub EndEdit()
        Me.Validate()
    End Sub

    ''' <summary>Guess: cheque number and date are entered only on voucher types whose cheque feature is on; here they stay as the designer shows them.</summary>
    Protected Sub CheckChequeFeaturePositionForVoucherType(ByVal vt As VoucherTypes)
    End Sub

    ''' <summary>Commits the transaction BeginTrans started and closes its connection.</summary>
    Protected Sub CommitTrans()
        If _transaction IsNot Nothing Then _transaction.Commit()
        CloseTrans()
    End Sub

    ''' <summary>Undoes the transaction BeginTrans started and closes its connection.</summary>
    Protected Sub RollbackTrans()
        If _transaction IsNot Nothing Then _transaction.Rollback()
        CloseTrans()
    End Sub

    Private Sub CloseTrans()
        _transaction = Nothing
        If _connection IsNot Nothing Then _connection.Dispose()
        _connection = Nothing
    End Sub

    ''' <summary>Shows an error of the screen (its number when not 0) and logs nothing else.</summary>
    Protected Sub HandleError(ByVal number As Integer, ByVal message As String, Optional ByVal source As String = Nothing, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Error)
        MessageBox.Show(Me, If(number <> 0, number & ": ", String.Empty) & message, If(source, Text), buttons, icon)
    End Sub

    Protected Sub ShowErrorMsgBox(ByVal message As String)
        MessageBox.Show(Me, message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Protected Sub ShowMessageBoxError(ByVal message As String)
        ShowErrorMsgBox(message)
    End Sub

    ''' <summary>The weekday name of a date, as shown beside the voucher date.</summary>
    Protected Function DateOfWeek(ByVal d As Date) As String
        Return d.DayOfWeek.ToString()
    End Function

    ''' <summary>Keeps the keys the screen offers (for the shortcut list).</summary>
    Protected Sub PrepareShortcutKeys(ByVal keys As ArrayList)
        ShortcutKeys = keys
    End Sub
#End Region

#Region " Button bar "
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        LoadVoucher(0)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If ValidateForm() Then Save()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Delete()
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click, btnPrint.Click
        PreviewVoucher()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>Prev and Next show the voucher of the screen's type saved before or after the one shown (a new one: Prev the last).</summary>
    Private Sub btnPrevNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click, btnNext.Click
        Dim id As Object = New Global.BELMEVEL.DBMisc().ExecuteQueryReturnField(If(sender Is btnPrev,
            "SELECT MAX(VouchersID) FROM Vouchers WHERE VoucherTypesID = @p0 AND (VouchersID < @p1 OR @p1 = 0) AND (@p2 = '' OR EntityType = @p2)",
            "SELECT MIN(VouchersID) FROM Vouchers WHERE VoucherTypesID = @p0 AND VouchersID > @p1 AND @p1 > 0 AND (@p2 = '' OR EntityType = @p2)"), VoucherTypeID, VouchersID, PrevNextEntityType)
        If id IsNot Nothing AndAlso Not IsDBNull(id) Then LoadVoucher(CInt(id))
    End Sub

    ''' <summary>Insert starts a new voucher dated as the one shown.</summary>
    Private Sub btnInsert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsert.Click
        If IsInEditMode AndAlso Document IsNot Nothing Then StartDateTime = Document.VoucherDate
        LoadVoucher(0)
    End Sub

    ''' <summary>Attach edits the attachments of the voucher on screen (kept under its Guid).</summary>
    Private Sub btnAttachments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAttachments.Click
        If Document Is Nothing Then Exit Sub
        Using f As New frmAttachments With {.ParentForm = Me, .DraderelDoc = Document}
            f.ShowDialog(Me)
            AttachmentID = f.AttachmentID
        End Using
        SetAttachmentIDOnVoucher()
    End Sub

    ''' <summary>Help shows the screen's help text (its title when it has none).</summary>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        Help.ShowPopup(btnHelp, If(scHelp.GetHelpString(Me), Text), btnHelp.PointToScreen(Point.Empty))
    End Sub
#End Region

End Class
