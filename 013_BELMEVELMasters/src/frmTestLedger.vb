' Creates and alters ledgers. Load builds the ledger and group tables and fills the lists. It then
' either selects the ledger named by ClsCommon.AlterMasterId, which loads it through the
' under-view selection handler, or starts a blank ledger through CreateNew. ShowLedgerValues
' copies a ledger's fields onto the controls. SaveImplementation checks the name and group, copies
' the controls back, and saves the ledger, its addresses, its interest rule and its aliases. The
' field ledger and RDo.Ledger point to the same screen ledger after CreateNew or a selection, and
' AttachFormEvents is cleared whenever code itself moves the under-view list, so that no ledger
' gets reloaded by accident.
Imports BELMEVEL.Repository
Partial Public Class frmTestLedger
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity
    ' Working tables of the ledger screen: ledgers, groups, the ledgers used for aliases, and the
    ' rows appended for the ledger being saved.
    Private mLedgerDataTable As DataTable
    Private mGroupDataTable As DataTable
    Private initializationTable As DataTable
    Private m_ledger As DataTable
    ''' <summary>
    ''' Name and key of the ledger picked in the under-view list, and its row position.
    ''' </summary>
    Private mName As String
    Private mKey As Integer
    Private RecordPosition As Integer
    Private IsDefaultViewEnabled As Boolean
    ''' <summary>
    ''' Gate for the under-view selection handler: while False, a selection change does not load a
    ''' ledger. Load keeps it False until the lists are filled, and CreateNew and SaveImplementation
    ''' clear it around their own changes to the list.
    ''' </summary>
    Private AttachFormEvents As Boolean
    Private BeginMasters As Boolean
    Private Error_Occoured As Boolean
    ''' <summary>
    ''' When set, FormClosing refuses one close and clears the flag, so the next close attempt goes
    ''' through.
    ''' </summary>
    Private ErrorInControl As Boolean
    Private ReadOnly VAT As String
    Private ReadOnly OnVATRate As String
    Private ReadOnly VATClass As String
    Private ReadOnly UsedInVATReturns As String
    Private Const iStartRow As Integer = 2
    ''' <summary>
    ''' The ledger being created or altered. CreateNew makes a new one, the under-view handler
    ''' replaces it with the picked one, and SaveImplementation writes the controls into it before
    ''' saving.
    ''' </summary>
    Private ledger As ILedger
    Private IsClick As Boolean
    Private IsExecute As Boolean
    Private NotValid As Boolean
    Private IsFeaturesChanged As Boolean
    ''' <summary>
    ''' True when Load started a new ledger, False when it opened an existing one through
    ''' ClsCommon.AlterMasterId.
    ''' </summary>
    Private CreateOrAlterMode As Boolean
    ''' <summary>
    ''' The under-view list position passed in through SetObjectAndGetDRCR.
    ''' </summary>
    Private PositionIndex As Integer
    Private PreviousGroupID As Integer
    ''' <summary>
    ''' The screen ledger's ID read at the end of CreateNew, which is 0 there because CreateNew sets
    ''' ledger.ID to 0.
    ''' </summary>
    Private gId As Integer
    ''' <summary>
    ''' Holds the pair UpdateOCrDrValue reads from a ledger row: CR takes the opening balance, and
    ''' DR ends with the Dr/Cr value.
    ''' </summary>
    Private Structure DRCRValues
        Public CR As Decimal
        Public DR As Decimal
    End Structure
    Private Enum ECOL As Integer
        ClosingDate = 1
        Colon = 2
        Amount = 3
        DrCr = 4
    End Enum
    Public Structure paramForEx
        Public ForexAmount As Decimal
        Public Currency As ICurrency
        Public CurrencyID As Integer
        Public ForExAmountString As String
        Public ForExConversionRate As Decimal
        Public Amount As Decimal
        Public Credit As Boolean
    End Structure
    ''' <summary>
    ''' Filled by UpdateOCrDrValue from the mLedgerDataTable row at RecordPosition.
    ''' </summary>
    Private oDRCRValue As DRCRValues
    ''' <summary>
    ''' Set by InitializeDataTables to the very same table object as mGroupDataTable, so changes to
    ''' either are seen through both.
    ''' </summary>
    Private dtGroups As DataTable
    Private hwd As Integer
    ''' <summary>The feature whose addresses DeleteTemporaryAddress removes.</summary>
    Private AddressFeature As ClsCommon.eAddressFeatureType
    ''' <summary>The service tax categories the service tax list offers.</summary>
    Private ServiceTaxCategory As New List(Of BELMEVEL.datalayer.ServiceTaxClass)
    ''' <summary>The closing balances of the closing balance grid.</summary>
    Private mClosingBalanceDataTable As New DataTable
    ''' <summary>The screen's size when it opens.</summary>
    Private ReadOnly DefaultFormSize As New Size(800, 600)
    ''' <summary>
    ''' Created with the form, so the calculation method table is already filled before
    ''' FillCalcMethodCombo binds it.
    ''' </summary>
    Private mDataTables As New LedgerTables

    ''' <summary>
    ''' The lookup tables of the screen's lists: the interest calculation methods (Name, ID: the
    ''' interest styles) and the closing balances.
    ''' </summary>
    Private NotInheritable Class LedgerTables
        ''' <summary>
        ''' Rows are added once, in the constructor, and the field is ReadOnly, so the list of
        ''' methods is fixed for the form's lifetime.
        ''' </summary>
        Public ReadOnly CalculationMethodDataTable As New DataTable
        Public ReadOnly ClosingBalance As New DataTable

        ''' <summary>
        ''' Adds one row per eStyle member, in the order [Enum].GetValues returns them, which is
        ''' ascending by underlying value.
        ''' </summary>
        Public Sub New()
            CalculationMethodDataTable.Columns.Add("Name", GetType(String))
            CalculationMethodDataTable.Columns.Add("ID", GetType(Integer))
            ' Name is the member's name and ID its integer value, so a member with value 2 shows
            ' its name and binds SelectedValue 2.
            For Each style As eStyle In [Enum].GetValues(GetType(eStyle))
                CalculationMethodDataTable.Rows.Add(style.ToString(), CInt(style))
            Next
        End Sub
    End Class

    ''' <summary>The connection string of the company database.</summary>
    Private ReadOnly Property DefaultConnection As String
        Get
            ' Built anew on each read from GetDatabase, so it follows whatever database that call
            ' returns at the time.
            Return SqlClientConnectionString(GetDatabase())
        End Get
    End Property

    ''' <summary>The ID of the ledger on screen.</summary>
    Private ReadOnly Property mID As Integer
        Get
            ' Follows whichever ledger RDo currently holds, so it changes as soon as RDo.Ledger is
            ' replaced.
            Return RDo.LedgerID
        End Get
    End Property

    ''' <summary>
    ''' Builds the working tables: the ledger rows (the ledger's fields, its opening balance and
    ''' Dr/Cr) and the group rows.
    ''' </summary>
    Private Sub Initialize()
        ' Must run before the Clone below, because Clone copies m_ledger's columns (its schema,
        ' not its rows) into the new table.
        setColumns()
        mLedgerDataTable = m_ledger.Clone()
        ' Appended after the nine cloned columns, giving the ledger row table eleven columns in
        ' all.
        mLedgerDataTable.Columns.Add("Opening Balance", GetType(Decimal))
        mLedgerDataTable.Columns.Add("Dr/Cr", GetType(Integer))
        mGroupDataTable = New DataTable
        mGroupDataTable.Columns.Add("ID", GetType(Integer))
        mGroupDataTable.Columns.Add("Name", GetType(String))
    End Sub

    ''' <summary>
    ''' The ledger row table's columns, one per ledger field.
    ''' </summary>
    Private Sub setColumns()
        ' Replaces m_ledger on every call, so any rows added to the previous table are dropped.
        m_ledger = New DataTable
        For Each col As String In New String() {"ID", "BankDetailsID", "GroupsID", "InterestDetailsRangeID", "LastModifiedBy", "Name", "ParentID", "ExciseDetailsID", "Alias"}
            ' Columns added by name alone are String columns, so ID and the other keys are stored
            ' as text; the under-view handler quotes the ID in its Select filter for this reason.
            m_ledger.Columns.Add(col)
        Next
    End Sub

    ''' <summary>
    ''' Loads the feature's masters: for ledgers, every ledger into the ledger rows and the
    ''' groups into the group rows.
    ''' </summary>
    Private Sub GetAllMasters(ByVal feature As eFeatures)
        ' Only the ledger feature loads anything; any other feature passes through and leaves both
        ' tables as they are.
        Select Case feature
            Case eFeatures.efLedger
                Dim db As New DBMisc()
                ' Each ledger gets a row with an opening balance of 0 and Dr/Cr 0 (Dr); the
                ' columns not copied here stay DBNull.
                For Each r As DataRow In db.GetDataTableSQL("SELECT ID, Name, ParentID FROM Ledger").Rows
                    Dim row As DataRow = mLedgerDataTable.NewRow()
                    row("ID") = r("ID")
                    row("Name") = r("Name")
                    row("ParentID") = r("ParentID")
                    row("Opening Balance") = 0D
                    row("Dr/Cr") = 0
                    mLedgerDataTable.Rows.Add(row)
                Next
                ' The aliased columns match the group table's ID and Name columns, and because
                ' that table has no primary key the merged rows are appended rather than matched.
                mGroupDataTable.Merge(db.GetDataTableSQL("SELECT GroupID AS ID, Name FROM [Group]"))
        End Select
    End Sub

    ''' <summary>
    ''' The company's features changed: the feature-dependent parts take their state again.
    ''' </summary>
    Private Sub SetFeaturesChanged()
        ' Recomputes the VAT, service tax, TDS and TCS states in that order; CreateNew calls the
        ' same four setters directly.
        setStateOfVAT()
        setStateOfServiceTax()
        setStateOfTDSApplicable()
        setStateOfTCSApplicable()
    End Sub

    ''' <summary>
    ''' With bAdd, the ledger on screen is added to the ledger rows whose balances are kept.
    ''' </summary>
    Private Sub AddLedgerForMaintainBalance(ByVal bAdd As Boolean)
        ' Appends a row built from RDo.Ledger; a False argument does nothing.
        If bAdd Then RefreshLedgerDatatable()
    End Sub

    ''' <summary>
    ''' The maintain-balance choice was shown or hidden: the bill-wise details follow it.
    ''' </summary>
    Private Sub MaintainBalance_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The sender must be a Control, and its visibility is passed on as the bill-wise state;
        ' CreateNew calls this with rdoType.
        setStateOfMaintainBillwiseDetails(CType(sender, Control).Visible)
    End Sub

    ''' <summary>
    ''' Enables or disables the two upper options of the navigation strip (append and search).
    ''' </summary>
    Private Sub ToolbarCommon(ByVal bEnable As Boolean)
        ' Sets only these two toolstrip items; ToggleCreateMode sets the same two together with
        ' the panels.
        AppendNItem.Enabled = bEnable
        SearchItem.Enabled = bEnable
    End Sub

    ''' <summary>
    ''' Makes oLedger the screen's ledger at the given list position and row, and reads its
    ''' opening balance and Dr/Cr from that row.
    ''' </summary>
    Private Sub SetObjectAndGetDRCR(ByVal oLedger As ILedger, ByVal sName As String, ByVal iPosition As Integer, ByVal iRecord As Integer)
        ' RecordPosition must be set before UpdateOCrDrValue runs, because that call reads the
        ' ledger row at that position.
        RDo.Ledger = oLedger
        PositionIndex = iPosition
        RecordPosition = iRecord
        UpdateOCrDrValue()
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "IDataEntry"

    ''' <summary>
    ''' Declared Shadows, so it runs when called through IDataEntry or a frmTestLedger reference,
    ''' and not through a base-class reference.
    ''' </summary>
    Public Shadows Sub CreateNew() Implements IDataEntry.CreateNew
        BeginMasters = True
        Error_Occoured = False

        ' In create mode pnlNew and the append and search items are disabled and the bottom strip
        ' is enabled.
        ToggleCreateMode(True)

        ' Runs after this class's own flags are set and before the fields the base call would
        ' otherwise reset are set again.
        MyBase.CreateNew()

        'do this initializations since super already
        ' did this by now.

        IsDefaultViewEnabled = True
        MyBase.NotifyMasterSave = True

        'reintroducing old style 
        initializationTable = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM Ledger")

        'Reinitialize data tables used
        InitializeDataTables()
        ' Appends a row built from whatever ledger RDo holds at this moment, so RDo.Ledger must
        ' already be set when this runs.
        RefreshLedgerDatatable()
        FillClosingBalance()

        'initializing to NULL
        ledger = Nothing

        ' A fresh ledger from LedgerView; its Guid and an ID of 0 are set next, before it becomes
        ' RDo's ledger.
        ledger = New LedgerView().CreateLedger()

        'key var
        ledger.Guid = System.Guid.NewGuid().ToString
        'display variable
        ledger.ID = 0


        'initialization of variables
        RDo.Ledger = ledger
        ' CStr of the list's selected value (the ID bound in Load), not its display text.
        mName = CStr(Me.cmbUnderView.SelectedValue)

        ' Naming Temporary Pass till combo boxes are changing indexe
        ledger.Name = "Ledger"
        ' The name box is cleared while ledger.Name holds a temporary name, so SaveImplementation
        ' sees the names differ and checks the typed name against the database.
        txtName.Text = ""
        ' No group is preselected, so SaveImplementation refuses to save until one is chosen.
        cmbGroups.SelectedIndex = -1
        ' Must come after RDo.Ledger is set, because ShowLedgerValues loads the addresses of
        ' RDo.Ledger rather than of its argument.
        ShowLedgerValues(ledger)

        ' Binds the interest calculation methods and selects the first one.
        FillCalcMethodCombo()
        setCalcutationDetails()

        ' for hiding concept of PriceLevel by Default
        CreatePriceLevel()
        setStateOfVAT()
        setStateOfServiceTax()
        setStateOfTDSApplicable()
        setStateOfTCSApplicable()


        setStateOfDepreciation()
        FillExciseCalcMethodCombo()
        FillTypeOfDutyTaxCombo()

        FillDefauldVatClassCombo()

        ' The duty and tax type list takes the focus once the screen is prepared.
        cboTypeOfDutyTax.Select()
        cboTypeOfDutyTax.Focus()

        ' The visible-changed handler is called directly with rdoType, so the bill-wise state
        ' follows rdoType's visibility without waiting for a real event.
        rdoType.Value = True
        MaintainBalance_VisibleChanged(rdoType, New System.EventArgs())

        'processing upper 2 option for Grid Icon
        ToolbarCommon(False)

        'intio the set
        SetObjectAndGetDRCR(ledger, mName, PositionIndex, 0)
        ' No saved ledger is picked (nor loaded) while a new one is entered.
        Dim attached As Boolean = AttachFormEvents
        ' With the flag off, setting the list text and index below cannot reach the ledger-loading
        ' code in the selection handler.
        AttachFormEvents = False
        cmbUnderView.Text = mName
        cmbUnderView.SelectedIndex = -1
        AttachFormEvents = attached
        'to read the id and dr and cr
        gId = RDo.Ledger.ID

        ' Set again at the very end so it holds after everything above has run.
        NotifyMasterSave = True
    End Sub

    Public Shadows Sub CancelEntry() Implements IDataEntry.CancelEntry

        IsExecute = True
        ' Leaving create mode enables pnlNew and the append and search items again and disables
        ' the bottom strip.
        ToggleCreateMode(False)
        IsClick = True
        MyBase.CancelEntry()

    End Sub


    ''' <summary>
    ''' Removes every address stored for RDo.Ledger.ID under the ledger address feature, so it must
    ''' run while RDo still holds the ledger being deleted.
    ''' </summary>
    Private Sub DeleteTemporaryAddress()
        'start Address Detail: For Temporary purpose
        AddressFeature = ClsCommon.eAddressFeatureType.FeatureLedger
        Dim oCommonDB As CommonDB.CommonDB.ICommon
        ' The CommonDB instance is obtained for the company connection on each call and dropped
        ' right after use.
        oCommonDB = CommonDB.CommonDB.GetInstance(DefaultConnection)
        'remove all details
        oCommonDB.RemoveAddress(AddressFeature, RDo.Ledger.ID)
        oCommonDB = Nothing

        'end Address Detail: For Temporary purpose
    End Sub

    ''' <summary>
    ''' Order matters: the addresses and alias items are removed by the ledger's ID before the
    ''' ledger itself is deleted, and the tab closes last.
    ''' </summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        IsClick = True
        MyBase.DeleteEntry()

        ' Shows the opening balance and Dr/Cr of the row at RecordPosition; if reading that row
        ' fails, a message box appears instead of an exception.
        FillOpeningBalance(True)

        DeleteTemporaryAddress()
        ' Removes the items whose alias refers to this ledger ID under the ledger feature.
        TransactionBase.DeleteAllFromItemsWhoseAliasIsTheseIDs(mID, eFeatures.efLedger)
        RDo.Ledger.Delete()


        ' The tab closes only when the active sheet's name matches this form's name (both trimmed)
        ' and the form is visible.
        If Trim(winServices.GetActiveSheetName) = Trim(Me.Name) And Me.Visible = True Then
            Call winServices.CloseTabbedWindow()
        End If


    End Sub

    ''' <summary>
    ''' Records that the features changed, then refreshes the feature-dependent states.
    ''' </summary>
    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
        IsFeaturesChanged = True
        SetFeaturesChanged()
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    ''' <summary>
    ''' The toolbar save and InternalSave both go through SaveImplementation, so they share one
    ''' validation and save path.
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        Return SaveImplementation()
    End Function

    Public Shadows Sub SynchronizeData() Implements IDataEntry.SynchronizeData
        MyBase.SynchronizeData()

    End Sub

    Public Shadows Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        'never applicable

    End Function

#End Region

#Region "Form Handlers"

    ''' <summary>
    ''' ErrorInControl cancels exactly one close: it is cleared here, so a second close attempt
    ''' succeeds.
    ''' </summary>
    Private Sub frmTestLedger_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If ErrorInControl Then
            e.Cancel = True
            ErrorInControl = False
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+X or Ctrl+D resets the title to Ledger and marks
    ''' the window as new. KeyPreview is on in the designer, so these keys reach the form before the
    ''' focused control.
    ''' </summary>
    Private Sub frmTestLedger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Keys.X Or e.KeyCode = Keys.D) AndAlso e.Control = True AndAlso e.KeyCode <> Keys.None Then
            Me.Text = "Ledger"
            ' The Tag marks the window as a new window for whatever reads cWindowMode from the
            ' form.
            Me.Tag = cWindowMode.wmWindowNew
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the tables are built before GetAllMasters fills them, the lists are bound
    ''' after, and AttachFormEvents is turned on only once the lists are filled.
    ''' </summary>
    Private Sub frmTestLedger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = DefaultFormSize
        Initialize()
        AttachFormEvents = False

        FillServiceTaxCombo()
        ' The duty and tax type list is bound to the enum values, so FillTypeOfDutyTaxCombo's
        ' index 0 selects the first eTypeOfDutyTax member.
        cboTypeOfDutyTax.DataSource = [Enum].GetValues(GetType(eTypeOfDutyTax))
        ' Index 0 is Dr and index 1 is Cr; ShowLedgerValues, FillOpeningBalance and ChangerDRCR
        ' all rely on this order.
        cmbDrCr.Items.AddRange(New Object() {"Dr", "Cr"})

        ''reintroducing old style 
        initializationTable = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM Ledger")

        InitializeDataTables()
        ' Must run after Initialize, because it appends rows to the tables Initialize creates.
        GetAllMasters(eFeatures.efLedger)
        ' Must follow GetAllMasters so that the group list is bound to an already filled group
        ' table.
        FillGroupsCombo()
        ' The ledgers to alter are picked in the under-view list (the base screen's name strip).
        FillUnderViewCombo("SELECT ID, Name FROM Ledger ORDER BY Name", "Name", "ID")
        ' No ledger is selected after the fill, and the selection handler ignores negative indexes
        ' anyway.
        cmbUnderView.SelectedIndex = -1
        MyBase.txtName.Visible = False
        pnlMasterName.Visible = True
        ' From here on, a change to the under-view selection loads the picked ledger.
        AttachFormEvents = True

        'If this is a AlterLedger feature call then set the master id to do the
        'The necessary operations for AlterLedger feature
        If ClsCommon.AlterMasterId <> CStr(Constants.PRIMARYCONNECTIONID) Then
            RDo.MasterID = ClsCommon.AlterMasterId
            ' CInt throws if AlterMasterId is not numeric.
            mKey = CInt(ClsCommon.AlterMasterId)
            CreateOrAlterMode = False
            ' With events now attached, setting the selected value runs the selection handler,
            ' which loads the ledger and switches the screen to alter mode.
            cmbUnderView.SelectedValue = mKey
        Else
            RDo.MasterID = CStr(Constants.PRIMARYCONNECTIONID)
            CreateOrAlterMode = True
            ' With no ledger to alter, the screen starts a blank ledger.
            CreateNew()
        End If
    End Sub

#End Region

    Private Sub FillServiceTaxCombo()
        Dim ServiceList As New List(Of BELMEVEL.datalayer.ServiceTaxClass)
        ' Builds the service tax data access on the company connection and hands it the
        ' ServiceTaxCategory list.
        Dim ServiceTaxBD As New ServiceTaxBD(DefaultConnection)
        ServiceList = ServiceTaxBD.FillServiceTaxCombo(ServiceTaxCategory)
    End Sub

    Private Sub MaintainBillwiseDetailsChangedOld()
        Debug.WriteLine("Control's Name" & cmbUnderView.Text & "    First time executing...")
        ' CBool of CheckState is True for both Checked (1) and Indeterminate (2), and False only
        ' for Unchecked (0).
        If CBool(chkMaintainBal.CheckState) = True Then
            AddLedgerForMaintainBalance(True)
            RDo.MaintainBalances = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds m_ledger as a one-row table: setColumns replaces the table, and one row from the
    ''' reloaded template is added.
    ''' </summary>
    Private Sub RefreshLedgerDatatableOld()
        Dim tLedger As ILedger
        tLedger = ledger.CreateNewTemplate
        tLedger.Reload()
        setColumns()

        Dim temprow As DataRow
        temprow = m_ledger.NewRow()

        With tLedger
            temprow.Item("ID") = .ID
            temprow.Item("BankDetailsID") = .BankDetailsID
            temprow.Item("GroupsID") = .GroupsID
            temprow.Item("InterestDetailsRangeID") = .InterestDetailsRangeID
            temprow.Item("LastModifiedBy") = .LastModifiedBy
            temprow.Item("Name") = .Name
            temprow.Item("ParentID") = .ParentID
            temprow.Item("ExciseDetailsID") = .ExCiseDetailsID
            temprow.Item("Alias") = .Alias


        End With
        m_ledger.Rows.Add(temprow)
    End Sub

    ''' <summary>
    ''' Appends to mLedgerDataTable and never replaces a row, so calling it twice for the same
    ''' ledger leaves two rows with the same ID; the under-view handler uses the first match.
    ''' </summary>
    Private Sub RefreshLedgerDatatable()
        Dim temprow As DataRow
        temprow = mLedgerDataTable.NewRow()
        With RDo.Ledger
            ' The ID comes from RDo.LedgerID, while the other fields are read from RDo.Ledger.
            temprow.Item("ID") = RDo.LedgerID
            temprow.Item("BankDetailsID") = .BankDetailsID
            temprow.Item("GroupsID") = .GroupsID
            temprow.Item("InterestDetailsRangeID") = .InterestDetailsRangeID
            temprow.Item("LastModifiedBy") = .LastModifiedBy
            temprow.Item("Name") = .Name
            temprow.Item("ParentID") = .ParentID
            temprow.Item("ExciseDetailsID") = .ExCiseDetailsID
            temprow.Item("Alias") = .Alias
            temprow.Item("Opening Balance") = .OpBalance
            ' Dr/Cr is always stored as 0 (Dr) here, whatever the ledger's Credit flag is.
            temprow.Item("Dr/Cr") = 0
        End With
        mLedgerDataTable.Rows.Add(temprow)
    End Sub

    Private Sub InitializeDataTables()
        ' Assigns a reference, not a copy, so dtGroups sees every row merged into mGroupDataTable.
        dtGroups = mGroupDataTable
    End Sub

    Private Sub FillOpeningBalance(Optional ByVal isFromDelete As Boolean = False)
        Try
            Dim sql As String
            Dim dtTemp As DataTable
            If isFromDelete Then
                sql = "Ledger"
                sql = "Ledger"
            Else
                sql = "Maintain"
            End If
            ' Reads from the ledger row at RecordPosition; a position past the last row throws and
            ' ends in the catch below.
            dtTemp = mLedgerDataTable
            txtOpBal.Text = dtTemp.Rows(RecordPosition).Item("Opening Balance")
            ' The stored Dr/Cr integer is used directly as the list index: 0 selects Dr and 1
            ' selects Cr.
            cmbDrCr.SelectedIndex = dtTemp.Rows(RecordPosition).Item("Dr/Cr")
        Catch
            ' Any failure while reading or showing the row, such as an out-of-range position or a
            ' value that cannot be converted, only shows this message and is not rethrown.
            MsgBox(My.Resources.ResourceManager.GetString("The_Name_given_is_not_right"))
        End Try
    End Sub

    ''' <summary>
    ''' A negative opening balance selects Cr and zero or positive selects Dr; for example -250
    ''' selects index 1 and 0 selects index 0.
    ''' </summary>
    Private Sub ChangerDRCR(ByVal rowIndex As Integer)
        Try
            Dim r As DataRow
            r = mLedgerDataTable.Rows(rowIndex)
            If (CDec(r("Opening Balance")) < 0) Then
                cmbDrCr.SelectedIndex = 1
            Else
                cmbDrCr.SelectedIndex = 0
            End If
        Catch ae As ArgumentException
            ' Only ArgumentException is wrapped as a BELMEVELException; any other exception, such
            ' as an out-of-range row index, passes through unchanged.
            Throw New BELMEVELException(ae.Message)
        End Try
    End Sub


    <Obsolete()> _
    Private Sub DisplayAdvenceInterestFormOLD()

    End Sub

    ''' <summary>
    ''' Reads the row at RecordPosition only when the table has rows; on an empty table oDRCRValue
    ''' keeps its previous values.
    ''' </summary>
    Private Sub UpdateOCrDrValue()
        Dim dt As DataTable
        Dim row As DataRow
        dt = mLedgerDataTable

        Dim i = RecordPosition

        If dt.Rows.Count <> 0 Then
            With oDRCRValue
                row = dt.Rows(i)
                .DR = GetDecimal(row.Item("Dr/Cr"))
                .CR = GetDecimal(row.Item("Opening Balance"))
                ' Each TryParse below overwrites DR. For example, a row with Opening Balance 150
                ' and Dr/Cr 1 ends with CR = 150 and DR = 1. A value that fails to parse sets DR
                ' to 0.
                Decimal.TryParse(row.Item("Opening Balance"), .DR)

                Decimal.TryParse(row.Item("Dr/Cr"), .DR)

                ' Only when Dr/Cr is DBNull is DR taken from the opening balance text on screen
                ' instead.
                If IsDBNull(row.Item("Dr/Cr")) Then
                    Decimal.TryParse(txtOpBal.Text, .DR)
                End If
            End With
        End If
    End Sub

    Private Sub UpdateOCrDrValueNew()

    End Sub

    ''' <summary>
    ''' Binds the eStyle table built by LedgerTables; Columns.Item(...).ToString returns the column
    ''' name, so the lists use Name and ID.
    ''' </summary>
    Private Sub FillCalcMethodCombo()
        Dim dtCalculationMethod As DataTable
        dtCalculationMethod = mDataTables.CalculationMethodDataTable
        cmbCalcMethod.DataSource = dtCalculationMethod
        cmbCalcMethod.DisplayMember = dtCalculationMethod.Columns.Item("Name").ToString
        cmbCalcMethod.ValueMember = dtCalculationMethod.Columns.Item("ID").ToString
        'to get first value
        cmbCalcMethod.SelectedIndex = 0

    End Sub

    Private Sub FillExciseCalcMethodCombo()

    End Sub

    ''' <summary>
    ''' Relies on Load having bound the duty and tax type list first, since index 0 needs at least
    ''' one item.
    ''' </summary>
    Private Sub FillTypeOfDutyTaxCombo()
        'to get first value
        cboTypeOfDutyTax.SelectedIndex = 0

    End Sub

    Private Sub FillDefauldVatClassCombo(Optional ByVal TaxType As String = "")

    End Sub

    Private Sub FillDefauldVatClassComboNew(Optional ByVal TaxType As String = "")

    End Sub


    Private Sub FillDutyHead()


    End Sub

    Private Sub GetExemptionDetails()

    End Sub

    ''' <summary>
    ''' Builds the name SERVICECATEGORY followed by count + 1 and moves to count + 2 if a category
    ''' already has it. For example, with 3 categories the name is SERVICECATEGORY4, or
    ''' SERVICECATEGORY5 when SERVICECATEGORY4 exists. It never goes past count + 2.
    ''' </summary>
    Private Sub GetServiceCategory()
        Dim iCount As Integer
        iCount = ServiceTaxCategory.Count()
        Dim nameSC As String
        nameSC = "SERVICECATEGORY" & (iCount + 1)

        Dim i As Integer
        For i = 0 To ServiceTaxCategory.Count() - 1
            If nameSC = ServiceTaxCategory(i).Name Then
                nameSC = "SERVICECATEGORY" & (iCount + 2)
            End If
        Next
    End Sub

    Private Sub GetVATTaxClass()

    End Sub

    Private Sub GetTDSDetails()

    End Sub

    Private Sub GetTCSDetails()

    End Sub

    Private Sub GetFBTCategory()

    End Sub

    Private Sub GetExciseDetails()
    End Sub
    Private Function GetPositionIndex() As Integer

        Return Nothing
    End Function

    ''' <summary>
    ''' DBNull gives 0; any other value goes through CDec, so Nothing also gives 0 and text is
    ''' parsed with the current culture.
    ''' </summary>
    Private Function GetDecimal(ByVal o As Object) As Decimal

        If IsDBNull(o) Then
            Return 0
        Else
            Return CDec(o)
        End If
    End Function

    Private Function ValidateClosingBalGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean

        Return True
    End Function

#Region "Get last ID from DB"

    <Obsolete()> _
    Private Function GetLastID(ByVal tName As String) As Int32

    End Function

#End Region

#Region "Maps the values into the DB fields"

    Private Function GetInterestStyle(ByVal style As String) As Int32


    End Function


#End Region

    ''' <summary>
    ''' The two modes are opposites: creating disables the new-entry panel and the append and search
    ''' items and enables the bottom strip, and leaving create mode reverses all four.
    ''' </summary>
    Private Sub ToggleCreateMode(ByVal bCreate As Boolean)

        pnlNew.Enabled = Not bCreate
        AppendNItem.Enabled = Not bCreate
        SearchItem.Enabled = Not bCreate
        Me.BottomtoolStrip.Enabled = bCreate
    End Sub


#Region "Closing Balance Grid"


    ''' <summary>
    ''' invoke this to fill the closing balance grid by command from 
    ''' either client or method
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub ClosingBalanceGridLoad()

        ' Refills mClosingBalanceDataTable in place from the closing balance list.
        Extension.RefreshDatatable(mClosingBalanceDataTable, oTableList.eClosingBalance)

    End Sub


    ''' <summary>
    ''' Fills the provided combobox with any table field for the corresponding already provided data table
    ''' </summary>
    ''' <param name="mField"></param>
    ''' <param name="mCombo"></param>
    ''' <param name="bInclude_PL_Group"></param>
    ''' <remarks></remarks>

    Private Sub FillComboWith_Name_ID(ByVal mField As String, ByRef mCombo As BELMEVEL.UI.Controls.AutoCompleteCombo, Optional ByVal bInclude_PL_Group As Boolean = False)
        ' With bInclude_PL_Group, a row named [Global].PRIMARY with ID 0 is inserted at the top of
        ' the combo's own data table.
        Dim drTemp As DataRow
        Dim iTemp As Long, iTempPrev As Long
        iTempPrev = mCombo.ID
        With mCombo
            iTemp = 0
            If bInclude_PL_Group Then
                drTemp = .DataTable.NewRow
                .DataTable.Rows.InsertAt(drTemp, 0)
                .DataTable.Rows(0).Item("Name") = [Global].PRIMARY
                .DataTable.Rows(0).Item("ID") = 0
            End If
            .ID = iTempPrev
        End With
        ' This runs after the previous ID is put back, so the combo always ends with ID 0 (iTemp).
        mCombo.ID = iTemp

    End Sub

    Private Sub FillClosingBalance()
        'Update the closing balance Datatable Data
        FillClosingBalanceNew()

    End Sub

    Private Sub FillClosingBalanceNew()

    End Sub

    Private Sub StoreClosingBalance(ByVal mRecID As Int32)
        FillClosingBalance()

    End Sub

#End Region

    Private Sub Style_AddClosingBalanceRow(ByVal dRow As Integer)
        Dim dtOrig As DataTable
        Dim drOrig As DataRow
        Dim i As Integer
        dtOrig = mDataTables.ClosingBalance

    End Sub

    Private Sub MapShockInHand()


    End Sub

    ''' <summary>
    ''' Returns False, leaving the ledger unsaved, when the name is blank or already used or when no
    ''' group is named; otherwise it saves the ledger and its related rows and returns True.
    ''' </summary>
    Public Function SaveImplementation() As Boolean

        Dim existingName As String
        ' A name of only spaces counts as blank and gets the required-field balloon.
        If txtName.Text.Trim() = "" Then
            ShowRequiredFieldErrorBalloon(txtName)
            txtName.Focus()
            Return False
        End If
        ' The database is checked only when the typed name differs from the ledger's current name,
        ' so re-saving an existing ledger under its own name skips the check. A name already in
        ' use returns False with the focus moved and no balloon.
        If (ledger.Name <> txtName.Text) Then
            ' The name is passed as parameter @p0; whether the match ignores case depends on the
            ' database collation.
            existingName = New DBMisc().ExecuteQueryReturnField("SELECT Name FROM Ledger WHERE Name = @p0", txtName.Text)
            If Not existingName Is Nothing Then
                txtName.Focus()
                Return False
            End If
        End If
        ' The group is the one whose name the Under box shows (typed, or picked after typing), or the first one a typed name begins.
        If cmbGroups.Text <> "" Then cmbGroups.SelectedIndex = If(cmbGroups.FindStringExact(cmbGroups.Text) >= 0, cmbGroups.FindStringExact(cmbGroups.Text), cmbGroups.FindString(cmbGroups.Text))
        ' A ledger is saved under a group: an Under box that names none refuses the save.
        If cmbGroups.Text = "" OrElse cmbGroups.SelectedValue Is Nothing Then
            ' An empty box gets the required-field balloon; text that no group begins, such as
            ' "Xyz", leaves SelectedIndex at -1 and SelectedValue as Nothing, so it gets the
            ' invalid-input balloon.
            If cmbGroups.Text = "" Then ShowRequiredFieldErrorBalloon(cmbGroups) Else ShowInvalidInputErrorBalloon(cmbGroups)
            cmbGroups.Focus()
            Return False
        End If
        ClearError(cmbGroups)
        ledger.Name = txtName.Text
        ledger.ParentID = CInt(cmbGroups.SelectedValue)
        ' Val reads only leading numeric characters with '.' as the decimal point, so "1,250.50"
        ' gives 1 and "abc" gives 0.
        ledger.OpBalance = CDec(Val(txtOpBal.Text))
        ' Credit is True only when the Dr/Cr text is exactly "Cr".
        ledger.Credit = cmbDrCr.Text = "Cr"
        ledger.CreditLimit = CDec(Val(txtCreditLimit.Text))
        ' CInt rounds to even, so "30.6" gives 31 and "30.5" gives 30.
        ledger.BillCreditPeriod = CInt(Val(txtDefCreditPeriod.Text))
        ledger.IsBillwiseOn = chkMaintainBal.Checked
        ledger.IsCostCentresOn = chkCostCentres.Checked
        ledger.AffectsStock = chkInventoryVal.Checked
        ledger.Narration = txtMailNotes.Text
        ledger.IncomeTaxNumber = txtIncomeTaxNo.Text
        ledger.SalesTaxNumber = txtSalesTaxNo.Text
        ledger.BankDetails = txtAcNo.Text
        ledger.DepreciationRate = CDec(Val(txtDepreciation.Text))
        ledger.IsInterestOn = chkActiveIntCalc.Checked
        ' The ledger is saved before its addresses, interest rule and aliases, because each of
        ' those is stored under the ID the save assigns.
        ledger.Save()
        ' The addresses added on this screen while the ledger was new (LedgerID 0) become the ledger's.
        ledger.AddressDetails.Update(ledger.ID)
        ' Reloads the three address lists; RDo.Ledger and ledger are the same object here, so the
        ' new ID is used.
        FillAddressDetails()
        ' The interest settings: the ledger's interest rule holds the rate and the calculation method.
        If chkActiveIntCalc.Checked OrElse ledger.InterestDetails.itsTable.Rows.Count > 0 Then
            Dim rule As LedgerInterestDetail
            ' Only the first interest row is read or edited; when there is none, a new row is
            ' created on the ledger.
            If ledger.InterestDetails.itsTable.Rows.Count > 0 Then rule = CType(ledger.InterestDetails.GetEntity(ledger.InterestDetails.itsTable.Rows(0)), LedgerInterestDetail) Else rule = CType(ledger.CreateInterestDetailsRow(), LedgerInterestDetail)
            rule.InterestRate = Val(txtPercentCalc.Text)
            ' With no method selected, the rule keeps the style it already had.
            If cmbCalcMethod.SelectedValue IsNot Nothing Then rule.Style = CType(CInt(cmbCalcMethod.SelectedValue), eStyle)
            rule.Save(ledger.ID)
        End If
        ' The ledger's aliases are the names typed in the alias list.
        Dim db As New DBMisc()
        ' All the ledger's aliases are deleted and then inserted again from the grid, so the grid
        ' becomes the whole alias list, duplicates included as typed.
        db.ExecSQLQuery("DELETE FROM AliasLedger WHERE LedgerID = @p0", ledger.ID)
        For Each aliasName As String In grdAlias.Aliases
            db.ExecSQLQuery("INSERT INTO AliasLedger (LedgerID, Name) VALUES (@p0, @p1)", ledger.ID, aliasName)
        Next
        ' Records the saved ledger's ID as the last saved record.
        LastSavedRecordID = ledger.ID
        ClearError(txtName)
        ' Events are off while the list is refilled and the saved ledger is selected, so the
        ' selection does not reload the ledger that was just saved.
        AttachFormEvents = False
        ' The refill brings in a newly created ledger at its name-sorted position.
        FillUnderViewCombo("SELECT ID, Name FROM Ledger ORDER BY Name", "Name", "ID")
        cmbUnderView.SelectedValue = ledger.ID
        AttachFormEvents = True
        Return True
    End Function


    ''' <summary>Shows the ledger's values (opening balance, credit limit, options, numbers, notes, aliases).</summary>
    Private Sub ShowLedgerValues(ByVal oLedger As ILedger)
        ' A zero amount shows as blank, and the "0.##" format shows up to two decimals, so 1250.50
        ' shows as "1250.5".
        txtOpBal.Text = If(oLedger.OpBalance = 0, "", oLedger.OpBalance.ToString("0.##"))
        ' Credit selects Cr (index 1), otherwise Dr (index 0).
        cmbDrCr.SelectedIndex = If(oLedger.Credit, 1, 0)
        txtCreditLimit.Text = If(oLedger.CreditLimit = 0, "", oLedger.CreditLimit.ToString("0.##"))
        txtDefCreditPeriod.Text = If(oLedger.BillCreditPeriod = 0, "", CStr(oLedger.BillCreditPeriod))
        chkMaintainBal.Checked = oLedger.IsBillwiseOn
        chkCostCentres.Checked = oLedger.IsCostCentresOn
        chkInventoryVal.Checked = oLedger.AffectsStock
        txtMailNotes.Text = oLedger.Narration
        txtIncomeTaxNo.Text = oLedger.IncomeTaxNumber
        txtSalesTaxNo.Text = oLedger.SalesTaxNumber
        txtAcNo.Text = oLedger.BankDetails
        txtDepreciation.Text = If(oLedger.DepreciationRate = 0, "", oLedger.DepreciationRate.ToString("0.##"))
        chkActiveIntCalc.Checked = oLedger.IsInterestOn
        ' Cleared first, so a ledger with no interest rule does not show the previous ledger's
        ' rate; the calculation method list is not reset.
        txtPercentCalc.Text = ""
        ' Only the first interest row is shown, matching the single row SaveImplementation edits.
        If oLedger.InterestDetails.itsTable.Rows.Count > 0 Then
            Dim rule As ILedgerInterestDetail = CType(oLedger.InterestDetails.GetEntity(oLedger.InterestDetails.itsTable.Rows(0)), ILedgerInterestDetail)
            txtPercentCalc.Text = If(rule.InterestRate = 0, "", rule.InterestRate.ToString("0.##"))
            cmbCalcMethod.SelectedValue = CInt(rule.Style)
        End If
        ' The alias grid is rebuilt from AliasLedger in ID order each time a ledger is shown.
        grdAlias.Rows.Clear()
        For Each r As DataRow In New DBMisc().GetDataTableSQL("SELECT Name FROM AliasLedger WHERE LedgerID = @p0 ORDER BY ID", oLedger.ID).Rows
            grdAlias.Rows.Add(r("Name"))
        Next
        ' Loads the addresses of RDo.Ledger rather than of oLedger, so callers set RDo.Ledger
        ' first.
        FillAddressDetails()
    End Sub

    Private Sub setStateOfActivateInterestCalculation()


    End Sub
    ''' <summary>
    ''' sets the state of the cost centre control
    ''' </summary>
    ''' <param name="setValue">sets enability feature</param>
    ''' <remarks></remarks>
    Private Sub setStateOfCostCentre(Optional ByVal setValue As Boolean = False)

    End Sub

    Private Sub setStateOfInventoryValuesAffected(ByVal GroupsPositionIndex As Integer)

    End Sub

    Private Sub setStateOfInventoryValuesAffected()

    End Sub

    Private Sub setStateOfBankDetails(Optional ByVal setValue As Boolean = False)

    End Sub

    Private Sub setStateOfDepreciation()

    End Sub

    Private Sub setStateOfPriceLevel()


    End Sub


    Private Sub setStateOfCommission(Optional ByVal setValue As Boolean = False)


    End Sub

    Private Sub setStateOfMultiCurrency(Optional ByVal setValue As Boolean = False)

    End Sub


    Private Sub setCalcutationDetails()


    End Sub

    Private Sub DisableMailingDetails()

    End Sub

    Private Sub setMailingDetails1()

    End Sub

    Private Sub setMailingDetails(ByVal Type As Integer, Optional ByRef ledger As ILedger = Nothing)

    End Sub


    Private Sub setServiceTax()

    End Sub

    Private Sub setServiceTaxVisiblity()

    End Sub

    Private Sub setStateOfMaintainBillwiseDetails(Optional ByVal setValue As Boolean = False)

    End Sub

#Region "setStateOfExciseDetails"

    Private Sub setStateOfExciseDetails(Optional ByVal setValue As Boolean = False)

    End Sub

#End Region


    Private Sub setStateOfFBTApplicable(Optional ByVal setValue As Boolean = False)

    End Sub


    ''' <summary>
    ''' A ledger picked in the under-view list is loaded for altering: it becomes the screen's
    ''' ledger (with its row of the ledger rows) and its name is shown.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' The base handler runs first; the ledger loading below happens only after it has
        ' returned.
        MyBase.cmbUnderView_SelectedIndexChanged(eventSender, eventArgs)
        ' Nothing is loaded while events are detached, when nothing is selected, or when the value
        ' is not a positive number.
        If Not AttachFormEvents OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) OrElse CInt(cmbUnderView.SelectedValue) <= 0 Then Return
        mKey = CInt(cmbUnderView.SelectedValue)
        mName = cmbUnderView.Text
        ' When no ledger is found, the handler returns with mKey and mName already updated and the
        ' screen unchanged.
        ledger = New LedgerView().Find(mKey)
        If ledger Is Nothing Then Return
        ' The ID column holds text, so the key is quoted: a key of 42 gives the filter ID = '42'.
        Dim rows As DataRow() = mLedgerDataTable.Select("ID = '" & mKey & "'")
        ' The first matching row becomes RecordPosition; with no matching row, row 0 is used.
        SetObjectAndGetDRCR(ledger, mName, cmbUnderView.SelectedIndex, If(rows.Length = 0, 0, mLedgerDataTable.Rows.IndexOf(rows(0))))
        txtName.Text = ledger.Name
        ClearError(txtName)
        ' Selects the ledger's parent group in the Under list by its ID.
        cmbGroups.SelectedValue = ledger.ParentID
        ShowLedgerValues(ledger)
        ' The screen is now in alter mode, and is no longer in add mode.
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

#Region "Index Based Calculations"

    Private Sub cmbGroups_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

#End Region


    Private Sub cmbDrCr_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub cmbGroups_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub


    Private Sub cmbDrCr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cboTypeOfDutyTax_Leave(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    Private Sub FillPercentageasperVATTaxClass()

    End Sub

    Private Sub txtOpBal_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub


    Private Sub txtOpBal_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtName_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean = eventArgs.Cancel

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub txtOpBal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub txtPercentCalc_Leave(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    Private Sub chkMaintainBal_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub


    Private Sub chkMaintainBal_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Service tax check changed
    ''' generate a command
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkServiceTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkServiceTax_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub chkServiceTax_Leave(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub chkServiceTax_ProcessTabKey(ByVal forward As Boolean)

    End Sub


    Private Sub chkUsedInVatReturn_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub


    Private Sub chkUsedInVatReturn_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub chkUsedInVatReturn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub


    Private Sub chkUsedInVatReturn_Leave(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub chkIsTDSApplicable_Click(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    Private Sub chkIsTDSApplicable_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkIsTDSApplicable_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub chkTCSApplicable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkTCSApplicable_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkTCSApplicable_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub chkExciseDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkExciseDetails_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkExciseDetails_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub chkIsFBTApplicable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkIsFBTApplicable_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkIsFBTApplicable_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub chkIsFBTApplicable_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub Frame_MailingDetails_EnabledChanged(ByVal sender As System.Object, ByVal e As EventArgs)

    End Sub

    Private Sub pnlBody_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


#Region "Grid Extensions"

    Private Sub grdCBalance_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)


    End Sub

    Private Sub grdCBalance_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub grdAlias_CheckForDuplicates(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal value As String)

    End Sub
#End Region

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        MyBase.AfterMasterSave2(e)
    End Sub

#Region "IWindowID"

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function
#End Region

#Region "IMultiUserSecurity"

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' Permission checks for this screen use the Ledgers security entry.
        Return MultiUserSecurity.Ledgers
    End Function

#End Region

#Region "Pending"

    Private Sub cboDefaultVatTaxClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
#End Region

#Region "UNRESOLVED MATTERS-Regarding Ledger Default Data"

    Private Sub cmbCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub cmbDrCr_ProcessTabKey(ByVal forward As Boolean)


    End Sub

    Private Sub cmbGroups_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtAcNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub cboDefaultVatTaxClass_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub cboTypeOfDutyTax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub chkActiveIntCalc_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkActiveIntCalc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbCalcMethod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbCurrency_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbPriceLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


    End Sub

    Private Sub cmbPriceLevel_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub txtDefCreditPeriod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtMailNotes_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtPercentCalc_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub txtSalesTaxNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub txtVatTinNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub chkInventoryVal_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub chkMaintainBal_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub chkCostCentres_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

    Private Sub DTP_ReconcileDt_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub grdAlias_MapValueToObject(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String)

    End Sub

    Private Sub GroupValue()

    End Sub

    Private Sub cmbGroups_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub FillNatureOfGoods()

    End Sub
    Private Sub chkTcsApplicable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkTcsApplicable_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub FillNatureofPayment()


    End Sub

    Private Sub cboNatureOfGoods_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub DisplayAdvenceInterestForm()


    End Sub
    Private Sub ValidatecmdCrDr()

    End Sub

    Private Sub chkActiveIntCalc_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub chkActiveIntCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region "  Direct Save  "

    Public Function InternalSave() As Boolean

        ' Direct saves take the same path as the toolbar save, including its validation and
        ' balloons.
        Return Save()
    End Function

#End Region

#Region "SaveAs"
    Public Function InternalSaveAs(ByVal newName As String) As Boolean

    End Function
#End Region
    Private Sub FillCommissionCalculationMethod()

    End Sub

    Private Sub txtPercentCalc_ProcessTabKey(ByVal forward As Boolean)

    End Sub

#Region "Fill Groups and Groups Combo"

    Private Sub FillGroupsData()

    End Sub

    ''' <summary>The groups a ledger can be under (the group rows) in the Under list.</summary>
    Private Sub FillGroupsCombo()
        ' Bound to the group table itself, not a copy, so the list shows the rows GetAllMasters
        ' merged in.
        cmbGroups.DataSource = mGroupDataTable
        cmbGroups.DisplayMember = "Name"
        cmbGroups.ValueMember = "ID"
        ' No group starts selected, so a ledger cannot be saved until one is chosen.
        cmbGroups.SelectedIndex = -1
    End Sub
#End Region


    Private Sub txtOpBal_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtDepreciation_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtDepreciation_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtDepreciation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtDepreciationIT_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtDepreciationIT_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtDepreciationIT_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtDepOpBalCompany_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtDepOpBalCompany_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtDepOpBalIT_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtDepOpBalIT_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtDepOpBalIT_ProcessTabKey(ByVal forward As Boolean)


    End Sub

    Private Sub txtDepOpBalCompany_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub chkServiceTax_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtIncomeTaxNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub


#Region "Cheque Printing"

    Private Sub txtChequeFilename_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtSignatory1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim Cancel As Boolean = e.Cancel

        e.Cancel = Cancel
    End Sub

    Private Sub txtSignatory2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim Cancel As Boolean = e.Cancel

        e.Cancel = Cancel
    End Sub

    Private Sub ButtonChequeFilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

    Private Sub chkIsTDSApplicable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkIsTDSApplicable_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim Cancel As Boolean = e.Cancel
        e.Cancel = Cancel
    End Sub

    Private Sub GetDeductionDetails()

    End Sub

    Private Sub cboNatureofPayment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboNatureofPayment_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub chkIgnoreTDSExemptionLimit_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub chkIsLowerNoCollectionApplicable_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GetCollectionDetails()

    End Sub

    Private Function GetForExString(ByVal sValue As String) As String

        Return Nothing
    End Function


    ''' <summary>
    ''' Notifies in grid Alerts
    ''' </summary>
    ''' <param name="title">Balloon Title</param>
    ''' <param name="message">Message to be displayed</param>
    ''' <param name="pt">Point to be displayed</param>
    ''' <param name="g">The grid to be displayed</param>
    ''' <param name="ico">Icon to be used</param>
    ''' <param name="timeout">timer timeout</param>
    ''' <remarks></remarks>
    Protected Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal pt As Point, ByRef g As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonCS.BalloonIcon = BalloonCS.BalloonIcon.Warning, Optional ByVal timeout As Integer = 3000)
        'A granular level notification since there are two alerts in this form 1st for errors
        'In non grid control and 2nd notification inside the grid.

    End Sub


    ''' <summary>
    ''' Notifies in grid Alerts
    ''' </summary>
    ''' <param name="title">Balloon Title</param>
    ''' <param name="message">Message to be displayed</param>
    ''' <param name="rowIndex">row of the Grid to be displayed</param>
    ''' <param name="colIndex">col of the Grid to be displayed</param>
    ''' <param name="g">The grid to be displayed</param>
    ''' <param name="ico">Icon to be used</param>
    ''' <param name="timeout">timer timeout</param>
    ''' <remarks></remarks>

    Protected Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByRef g As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonCS.BalloonIcon = BalloonCS.BalloonIcon.Warning, Optional ByVal timeout As Integer = 3000)

    End Sub



    Private Function GetClosingForExString(ByVal sValue As String) As paramForEx

        Return Nothing
    End Function

    Private Sub SetForExData(ByVal drow As Integer, ByVal SIH As ILedgerStockInHand)


    End Sub

    Private Sub chkUsedInVatReturn_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim Cancel As Boolean = e.Cancel
        e.Cancel = Cancel
    End Sub
#Region "Firstime Entry Sub Methods"

    Protected Sub cmbUnderViewSelectedIndexChangedNEW(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub setStateOfGroup()

    End Sub

    Private Sub setOpeningBalance()

    End Sub
    ''' <summary>
    ''' fills the data grid view for the depreciations
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillDepreciationDetails()

    End Sub


    Private Sub cmbGroupsLeaveNEW(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub setRemaining_VATAndServiceTax()

    End Sub

    Private Sub setStateOfTCSApplicable()

    End Sub

    ''' <summary>
    ''' funtion to tick mark state of the TDS Applicable check box
    ''' </summary>
    Private Sub setStateOfTDSApplicable()

    End Sub

    Private Sub setStateOfServiceTax()

    End Sub
    Private Sub setStateOfVAT()

    End Sub

    Private Sub setControlsAndFocus()

    End Sub

    Private Sub setStateOfDutiesAndTaxes()

    End Sub
#End Region


    ''' <summary>
    ''' [For internal Curiosity/Debugging Purpose only]
    ''' this function grabs the last entry not the 
    ''' last modified entry
    ''' </summary>
    ''' <remarks></remarks>
    <Obsolete()> _
    Private Sub getlastEntry()


    End Sub

    <Obsolete()> _
    Private Sub ToggleInvValuesAffectedFeatureNew()


    End Sub

    <Obsolete()> _
    Private Sub PercentageOfCalculation(ByVal ctl As System.Windows.Forms.ComboBox)

    End Sub

    Private Sub chkMaintainCommission_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkMaintainCommission_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtCommissionRate_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cboBillingAddress_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboBillingAddress_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Address_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' All three address boxes get the same list of the ledger's address names.
    ''' </summary>
    Private Sub FillAddressDetails()
        FillAddressDetails(cboBillingAddress)
        FillAddressDetails(cboShippingAddress)
        FillAddressDetails(cboStatementAddress)
    End Sub

    ''' <summary>
    ''' Lists the ledger's addresses (their names) in an address box, the first one shown. A new ledger
    ''' (ID 0, not saved) has none: LedgerID 0 holds the addresses of no ledger (the address book's).
    ''' </summary>
    Private Sub FillAddressDetails(ByVal cbo As BELMEVEL.UI.Controls.AutoCompleteCombo)
        ' The box is emptied first, so an unsaved ledger ends with an empty box rather than the
        ' previous ledger's addresses.
        cbo.Items.Clear()
        cbo.Text = ""
        If RDo.Ledger.ID = 0 Then Return
        ' Addresses are listed in the order of their detail IDs, and the query is parameterized by
        ' the ledger ID.
        For Each r As DataRow In New DBMisc().GetDataTableSQL("SELECT AddressName FROM LedgerAddressDetail WHERE LedgerID = @p0 ORDER BY LedgerAddressDetailID", RDo.Ledger.ID).Rows
            ' An address with no name is listed as an empty string.
            cbo.Items.Add(CStr(If(IsDBNull(r("AddressName")), "", r("AddressName"))))
        Next
        ' The first address is selected when there is one.
        If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
    End Sub

    Public Sub ShowAddress(Optional ByVal ModeCA As eSaveModeType = eSaveModeType.eCreate, Optional ByVal ID As Integer = 0)
        ' The address dialog is modal and is given the screen's ledger, and the lists are reloaded
        ' after it closes, whatever it returns.
        Call New frmAddress(RDo.Ledger).ShowDialog(Me)
        FillAddressDetails()

    End Sub

    Private Sub cboBillingAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cboShippingAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cboStatementAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub setProperFocus(ByVal ctl As System.Windows.Forms.Control)

    End Sub

    <Obsolete()> _
    Private Sub setEnableStateOfExcise()

    End Sub

    Private Sub lblName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>Adds a user-defined field (asked for by its caption) to the ledgers.</summary>
    Protected Overrides Sub UDFCreation()
        ' User-defined fields are created under the LEDGER key.
        UDFCreation("LEDGER")
    End Sub

    ''' <summary>Asks for the value of each user-defined field of the ledger on screen and stores it.</summary>
    Protected Overrides Sub UDFEntry()
        ' Does nothing when no ledger is loaded; an unsaved new ledger passes its ID of 0.
        If ledger IsNot Nothing Then UDFEntry("LEDGER", ledger.ID)
    End Sub


    Private Sub chkOverrideCommission_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkOverrideCommission_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub cboCommissionCalculationMethod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtCreditLimit_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Function setCreditLimit(ByVal sValue As String) As String
        ' Opens the credit limit dialog modally and returns an empty string whatever the dialog
        ' does; sValue is not passed to the dialog.
        Call New frmCreditLimit().ShowDialog(Me)

        Return String.Empty
    End Function

    Private Sub setStateOfCreditLimit(Optional ByVal setValue As Boolean = False)

    End Sub
    Private Sub CreatePriceLevel()

    End Sub
    Private Sub FillPriceLevel()


    End Sub

#Region " Show Masters "
    ''' <summary>
    ''' Shows Ledger Searcg
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ShowSearchMaster()


    End Sub

    Private Sub ShowAutoLedger()


    End Sub
#End Region

#Region " Duty Head "

    Private Sub cboDutyHead_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub ShowExciseOpeningBalanceDetail()


    End Sub

#End Region

    Private Sub chkCommissionOnRealisation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkCommissionOnRealisation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#Region "Attachments"
    Private Sub bbiLoad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiLoad.ItemClick

    End Sub

    Private Sub LoadImage(ByRef f As FileDetails)


    End Sub
    Private Sub RemoveImage()


    End Sub

    Private Sub bbiRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRemove.ItemClick

    End Sub

    Private Sub cmdOpenAttachments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenAttachments.Click
        ' Opens the ledger's attachment list modally for RDo.Ledger.
        Call New frmShowLedgerAttachments(RDo.Ledger).ShowDialog(Me)

    End Sub

    Private Sub btnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicture.Click
        ' Opens the attachments dialog modally for RDo.Ledger.
        Call New frmAttachments(RDo.Ledger).ShowDialog(Me)

    End Sub

    Private Sub PopupMenu1_BeforePopup(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' Alt+C in an address list opens the ledger's address book, in the credit limit the credit
    ''' limits; elsewhere it creates a new ledger (the base screen's keys).
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        ' keyCode includes the modifier keys, so only Alt+C exactly matches. In an address box or
        ' the credit limit box the key is handled here and True stops further processing; anywhere
        ' else it falls through to the base class.
        If keyCode = (Keys.Alt Or Keys.C) Then
            If cboBillingAddress.Focused OrElse cboShippingAddress.Focused OrElse cboStatementAddress.Focused Then ShowAddress() : Return True
            If txtCreditLimit.Focused Then setCreditLimit(txtCreditLimit.Text) : Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyCode)
    End Function

#End Region

    Private Sub cboTypeOfActivities_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
End Class
