' Provides a Windows Forms screen for entering machine records. It fills the lookup lists for
' category, vendor, location, warranty and rate units, and its Validating handlers copy the name,
' description and lookup IDs into the domain object held in machine. Save copies every field into
' a fresh domain object. It overwrites the record at LastSavedRecordID when not in add mode and
' that ID is above 0; otherwise InternalSaveAs inserts a row and reads back its ID. CreateNew
' replaces machine and clears the insert messages. Load calls CreateNew last, and the handlers and
' saves read machine, so it must have run first.
#Region "Imports"

Imports System.ComponentModel
Imports BELMEVEL.BusinessLogic.MachineDefinition
Imports BELMEVEL.BusinessLogic.Common
Imports BELMEVEL.UI.Controls.AutoCompleteCombo
Imports BELMEVEL.BusinessLogic.Common.XmlMessageCreator
Imports BELMEVEL.BusinessLogic.Common.UIController
Imports <xmlns:msgns="http://BELMEVEL.xsd">
Imports BELMEVEL.BusinessLogic.Common.UpgradeXmlMessages
#End Region

''' <summary>
''' Uses IsAddMode, LastSavedRecordID, Title, UndoManager and the error-balloon helpers from
''' MasterBaseNew. None of these are declared in this class.
''' </summary>
Public Class frmMachineDefinition
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity
    ''' <summary>
    ''' Clears a combo's selection and text.
    ''' </summary>
    Private Sub ResetCombo(ByVal cbo As ComboBox)
        ' Clears the typed text as well, because a combo that accepts typing can keep its text
        ' after its selection is gone.
        cbo.SelectedIndex = -1
        cbo.Text = String.Empty
    End Sub
    ''' <summary>
    ''' True while the screen lays its panels out on resize, so the handler does not run again.
    ''' </summary>
    Private IsResizing As Boolean

#Region "Private Variables"
    ''' <summary>
    ''' Stays Nothing until the first CreateNew. Both save paths read the category, location, vendor
    ''' and warranty IDs from it rather than from the combos.
    ''' </summary>
    Private machine As IMachineDefinition
    ''' <summary>The generic master and audit messages of the last save, and the identity column of its row.</summary>
    Private genericMST, genericAud, identityColumnName As String
    ''' <summary>Raised after a successful save, with the saved name and the under-view ID.</summary>
    Public Event AfterMasterSave(ByVal sender As Object, ByVal e As MasterSaveEventArgs)
#End Region

#Region "Screen state"
    ''' <summary>The module names the screen reports itself under (help, audit).</summary>
    Private Const Major_Module_Masters As String = "Masters"
    Private Const Masters_Machine_Module As String = "Machine"
    ''' <summary>The master name and under-view list name a save is reported with.</summary>
    Private Const Master_Machine As String = "Machine"
    Private Const UnderView_Machine_Definition As String = "Machine Definition"
    ''' <summary>
    ''' Assigned only in Load, from the two module constants above.
    ''' </summary>
    Private majorModuleName, minorModuleName As String
    ''' <summary>True while the container selects the under-view entry itself; no save prompt then.</summary>
    Private selectFromContainer As Boolean
    ''' <summary>Set by a resize that should give TableLayoutPanel1 back its loaded width.</summary>
    Private RestoreOnResize As Boolean
    ''' <summary>TableLayoutPanel1's width as loaded.</summary>
    Private Panel_1Width As Integer

    ''' <summary>True when the screen is an MDI child shown maximized.</summary>
    Private ReadOnly Property IsMDIChildMaximized() As Boolean
        Get
            Return IsMdiChild AndAlso WindowState = FormWindowState.Maximized
        End Get
    End Property

    ''' <summary>The date boxes take input again.</summary>
    Private Sub EnableControlsOnDateChecked(ByVal dateControls As List(Of Control))
        For Each ctl As Control In dateControls
            ctl.Enabled = True
        Next
    End Sub

    ''' <summary>Shows which machine is on screen in the title ("New" for one not saved).</summary>
    Private Sub SetSubTitle(ByVal obj As IMachineDefinition)
        ' Example: a machine named ABC gives "Machine - ABC". A Nothing object, or one with an
        ' empty name, gives "Machine - New".
        Title = Master_Machine & " - " & If(obj Is Nothing OrElse String.IsNullOrEmpty(obj.MACHINE_DEFINITION), "New", obj.MACHINE_DEFINITION)
    End Sub

    ''' <summary>Forgets the messages and key column of the last save; notes the panel's width.</summary>
    Private Sub InitializeFormVariables()
        ' With genericMST back to Nothing, GetTransactionType reports Alter until the next
        ' InternalSaveAs.
        genericMST = Nothing
        genericAud = Nothing
        identityColumnName = Nothing
        ' Taken after MyBase.CreateNew has run. TableLayoutPanel1_Layout restores the panel to
        ' this width.
        Panel_1Width = TableLayoutPanel1.Width
    End Sub

    ''' <summary>
    ''' Before the screen leaves the entry being typed: asks whether to save it (when a name was
    ''' typed). False when the user cancels or the save fails; the list then goes back to lastIndex.
    ''' </summary>
    Private Function SaveIfSourceModified(ByVal lastIndex As Integer) As Boolean
        ' With no name typed there is nothing to save, so the move goes ahead without a prompt.
        If txtMachineDefinition.Text = String.Empty Then Return True
        ' No lets the move go ahead. Yes lets it go ahead only if Save returns True. A failed
        ' save, or Cancel, falls through to the rollback below.
        Select Case MessageBox.Show("Save the changes to " & txtMachineDefinition.Text & "?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.No
                Return True
            Case DialogResult.Yes
                If Save() Then Return True
        End Select
        ' Set first so that cmbUnderView_SelectedIndexChanged, raised by the rollback, skips its
        ' prompt instead of asking again.
        selectFromContainer = True
        Try
            ' The bound check skips the rollback when the old index no longer exists. Example:
            ' lastIndex 5 on a list reloaded to 3 items leaves the current selection in place.
            If lastIndex < cmbUnderView.Items.Count Then cmbUnderView.SelectedIndex = lastIndex
        Finally
            ' Cleared in Finally so that an exception while selecting cannot leave later user
            ' selections without their save prompt.
            selectFromContainer = False
        End Try
        Return False
    End Function

    ''' <summary>Fills the under-view list with the machine categories.</summary>
    Private Sub BindCategoryTable(ByVal dt As DataTable)
        ' Detached first so the display and value members are changed while no table is bound. The
        ' new table is attached last.
        cmbUnderView.DataSource = Nothing
        cmbUnderView.DisplayMember = "MACHINE_CATEGORY"
        cmbUnderView.ValueMember = "MACHINE_CATEGORY_ID"
        cmbUnderView.DataSource = dt
    End Sub

    ''' <summary>The kind of the last save: a new machine (its insert messages were made) or a changed one.</summary>
    Private Function GetTransactionType() As eSaveModeType
        ' genericMST is set only by InternalSaveAs and cleared only by CreateNew. An overwrite
        ' through InternalSave after an insert in the same entry therefore still reports Create.
        Return If(genericMST IsNot Nothing, eSaveModeType.Create, eSaveModeType.Alter)
    End Function

    ''' <summary>Opens the look-up screen of that name (a form of the loaded program) over this one.</summary>
    Private Sub ShowNumericPopup(ByVal formName As String)
        ' Searches every assembly loaded in the domain for a Form-derived type whose short name
        ' matches. It opens the first one found; if none matches, nothing is shown.
        For Each asm As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
            Dim tp As Type = Nothing
            ' GetTypes throws ReflectionTypeLoadException when some types of an assembly cannot
            ' load. That assembly is skipped and the search moves on to the next one.
            Try
                tp = asm.GetTypes().FirstOrDefault(Function(t) t.Name = formName AndAlso GetType(Form).IsAssignableFrom(t))
            Catch ex As Reflection.ReflectionTypeLoadException
            End Try
            If tp IsNot Nothing Then
                ' Created through its parameterless constructor and shown modally, owned by this
                ' screen. Using disposes it when the dialog closes.
                Using frm As Form = CType(Activator.CreateInstance(tp), Form)
                    frm.ShowDialog(Me)
                End Using
                ' Returns after the first match, so a name found in several assemblies opens only
                ' one dialog.
                Return
            End If
        Next
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Methods"

    Private Sub FillUnderView()
        Dim obj As IMachineCategory = BELMEVELDomainModel.GetDomainObject(Of IMachineCategory)(2)
        BindCategoryTable(obj.GetAllCategoriesForMachineDefinion())
    End Sub

    ''' <summary>
    ''' ID defaults to -1, meaning the selection is left alone.
    ''' </summary>
    Private Sub FillcmbUnderView(Optional ByVal ID As Integer = -1)

        FillUnderView()
        ' ID is an Integer, so IsNothing is False and the inner test decides. Any ID of 0 or more
        ' is set through SelectedValueSilent; -1 or less leaves the list unselected.
        If Not IsNothing(ID) Then
            If ID > -1 Then cmbUnderView.SelectedValueSilent = ID
        End If

    End Sub

    Private Sub FillVendor()

        ' Reloads vendors each time it runs. Load, CreateNew, the F4 key and the combo's
        ' RequestRefresh event all come through here.
        Dim obj As IVendor = BELMEVELDomainModel.GetDomainObject(Of IVendor)()
        cboVendor.DataSource = obj.GetVendor()
        cboVendor.DisplayMember = "VENDOR_NAME"
        cboVendor.ValueMember = "VENDOR_ID"

        With cboVendor
            .SetAutoComplete(0, True)
            .SetAutoComplete(0, True, True)
            ' Tab order is looked up by the literal control name and this form's type. Renaming
            ' the control means the lookup key must change with it.
            .TabCycle = XmlDataLoader.Instance.GetTabCycleForControl("cboVendor", GetType(frmMachineDefinition))
        End With

    End Sub

    Private Sub FillLocation()

        ' Same reload pattern as FillVendor: a new list from the domain object, with location name
        ' shown and location ID as the value.
        Dim obj As ILocation = BELMEVELDomainModel.GetDomainObject(Of ILocation)()
        cboLocation.DataSource = obj.GetLocation()
        cboLocation.DisplayMember = "LOCATION_NAME"
        cboLocation.ValueMember = "LOCATION_ID"

        With cboLocation
            .SetAutoComplete(0, True)
            .SetAutoComplete(0, True, True)
            .TabCycle = XmlDataLoader.Instance.GetTabCycleForControl("cboLocation", GetType(frmMachineDefinition))
        End With
    End Sub

    Private Sub FillWarranty()

        ' Same reload pattern for warranties: the period is shown and WARRANTY_PERIOD_ID becomes
        ' SelectedValue.
        Dim obj As IWarranty = BELMEVELDomainModel.GetDomainObject(Of IWarranty)()
        cboWarranty.DataSource = obj.GetWarranty()
        cboWarranty.DisplayMember = "WARRANTY_PERIOD"
        cboWarranty.ValueMember = "WARRANTY_PERIOD_ID"

        With cboWarranty
            .SetAutoComplete(0, True)
            .SetAutoComplete(0, True, True)
            .TabCycle = XmlDataLoader.Instance.GetTabCycleForControl("cboWarranty", GetType(frmMachineDefinition))
        End With
    End Sub

    Private Sub FillPer(ByVal cbo As System.Windows.Forms.ComboBox)

        ' Appends without clearing existing items. Load calls it once for each of the three
        ' rate-unit combos.
        cbo.Items.Add("Hour")
        cbo.Items.Add("Day")
        cbo.Items.Add("Month")
        cbo.Items.Add("Quarter")
        cbo.Items.Add("Year")

        ' Selects Hour. CreateNew, which Load runs last, then clears it through ResetCombo, so a
        ' new entry starts with no unit chosen.
        cbo.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Runs on the base class's EnableControls event and also once directly from Load, so the five
    ''' date boxes are enabled from the start.
    ''' </summary>
    Private Sub ConfigureDateControls() Handles Me.EnableControls

        Dim allControls As New List(Of Control)
        allControls.Add(dtInstallationDate)
        allControls.Add(dtMaintenanceOperatingCostEffectiveDate)
        allControls.Add(dtMaintenancePieceCostEffectiveDate)
        allControls.Add(dtMaintenanceFixedOverheadEffectiveDate)
        allControls.Add(dtMaintenanceVariableOverheadEffectiveDate)

        Me.EnableControlsOnDateChecked(allControls)

    End Sub

    Private Function GetDateString(ByVal dt As DateTime) As String

        If IsNothing(dt) Then Return "Current"

        ' Only the 01/01/1940 default date is stored as "Current"; any other date is stored as its
        ' short-date text. The match is on the date value, so it does not depend on the culture's
        ' short date format.
        If dt.Date = New DateTime(1940, 1, 1) Then
            Return "Current"
        Else
            ' The text follows the current culture's short-date pattern, so the same date is
            ' stored as different text under different regional settings.
            Return dt.ToShortDateString
        End If

    End Function

    Private Sub frmMachineDefinition_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Module names are set before any list is filled.
        majorModuleName = Major_Module_Masters
        minorModuleName = Masters_Machine_Module

        'this is called outside to avoid circular reference
        FillcmbUnderView()

        ' The three lookup lists are loaded here and loaded again by CreateNew below.
        FillVendor()
        FillWarranty()
        FillLocation()
        ' Each of the three rate-unit combos gets its own copy of the unit list.
        FillPer(cboMaintenanceOpertingCostPer)
        FillPer(cboMaintenanceFixedOverheadValuePer)
        FillPer(cboMaintenanceVariableOverheadValuePer)

        ConfigureDateControls()

        ' Hooked after the first fill, so a refresh request reloads through the same Fill methods.
        AddHandler cboVendor.RequestRefresh, AddressOf FillVendor
        AddHandler cboWarranty.RequestRefresh, AddressOf FillWarranty
        AddHandler cboLocation.RequestRefresh, AddressOf FillLocation
        ' The screen starts on a new machine (the domain object InternalSave reads).
        CreateNew()
    End Sub

    ''' <summary>
    ''' A user change of category first offers to save the current entry. If that save is declined
    ''' through Cancel or fails, the old index is restored and nothing else happens; otherwise a
    ''' blank entry is started.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim lastSuccessfulIndex As Integer

        ' Read before anything else, because SaveIfSourceModified may move the selection back to
        ' this index.
        lastSuccessfulIndex = cmbUnderView.LastSucccessfulSelectedIndex

        ' During the rollback inside SaveIfSourceModified this flag is True, so that nested call
        ' only records the restored index.
        If Not selectFromContainer Then
            If Not SaveIfSourceModified(lastSuccessfulIndex) Then
                Exit Sub
            End If

            CreateNew()
        End If

        ' Recorded only after the change is accepted, so the next rollback returns here.
        cmbUnderView.LastSucccessfulSelectedIndex = cmbUnderView.SelectedIndex
    End Sub

    ''' <summary>
    ''' Thid function would be called by the Container to determine whether the
    ''' object has been modified
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
        ' Returns at once in add mode; outside add mode the body has nothing further to do either.
        If IsAddMode Then Exit Sub

    End Sub

    ''' <summary>
    ''' Left empty, so a cancel request leaves the fields as they are.
    ''' </summary>
    Private Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    ''' <summary>
    ''' Printing has no body on this screen, nor does PrintPreview below.
    ''' </summary>
    Private Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Private Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew

        ' A fresh domain object replaces the old one, so the lookup IDs chosen for the previous
        ' entry do not carry over into the next save.
        machine = BELMEVELDomainModel.GetDomainObject(Of IMachineDefinition)()

        txtMachineDefinition.Clear()
        txtDescription.Clear()
        txtSerialNumber.Clear()
        txtModelYear.Clear()

        ' All five date boxes are set to Nothing. The date Validating handlers refuse that value
        ' until a date is entered.
        dtInstallationDate.Value = Nothing
        dtMaintenanceOperatingCostEffectiveDate.Value = Nothing
        dtMaintenancePieceCostEffectiveDate.Value = Nothing
        dtMaintenanceFixedOverheadEffectiveDate.Value = Nothing
        dtMaintenanceVariableOverheadEffectiveDate.Value = Nothing

        txtMaintenanceProcedure.Clear()
        txtMaintenanceOperatingCost.Clear()
        txtMaintenancePieceCost.Clear()

        ' Both overhead buttons start unchecked. Their Validating handlers reject that state until
        ' one button of the pair is picked.
        rdoMaintenanceFixedOverheadAmount.CheckState = CheckState.Unchecked
        rdoMaintenanceFixedOverheadPercentage.CheckState = CheckState.Unchecked
        txtMaintenanceFixedOverheadValue.Clear()

        rdoMaintenanceVariableOverheadAmount.CheckState = CheckState.Unchecked
        rdoMaintenanceVariableOverheadPercentage.CheckState = CheckState.Unchecked
        txtMaintenanceVariableOverheadValue.Clear()

        ' reset combos
        ResetCombo(cboVendor)
        ' Selections are cleared before the lists are reloaded below, so the reload brings in
        ' records added since the last entry.
        ResetCombo(cboLocation)
        ResetCombo(cboWarranty)
        ResetCombo(cboMaintenanceOpertingCostPer)
        ResetCombo(cboMaintenanceFixedOverheadValuePer)
        ResetCombo(cboMaintenanceVariableOverheadValuePer)

        FillLocation()
        FillWarranty()
        FillVendor()

        ' machine was just replaced, so the title shows "New" unless the factory's object already
        ' carries a name.
        SetSubTitle(machine)
        MyBase.CreateNew()
        ' Runs after MyBase.CreateNew. The previous entry's insert messages are dropped, and the
        ' panel width is taken as it is now laid out.
        InitializeFormVariables()

        'Reset the undo manager
        UndoManager.ResetUndoList()
        'Set the focus back on to the first field.
        txtMachineDefinition.Focus()
    End Sub

    ''' <summary>
    ''' Overwrites the record LastSavedRecordID points to. A new domain object is filled from the
    ''' controls, plus machine for the lookup IDs, then given that ID and saved. It returns True
    ''' whenever Save returns normally; an exception from Save reaches the caller because nothing
    ''' here catches it.
    ''' </summary>
    Private Function InternalSave() As Boolean

        Dim obj As IMachineDefinition = BELMEVELDomainModel.GetDomainObject(Of IMachineDefinition)()
        With obj
            .MACHINE_DEFINITION = txtMachineDefinition.Text
            .DESCRIPTION = txtDescription.Text

            ' The category ID comes from machine, not from cmbUnderView's selected value.
            .MACHINE_CATEGORY_ID = machine.MACHINE_CATEGORY_ID

            ' Each of the four effective dates, and this installation date, goes through
            ' GetDateString, so the 01/01/1940 default is stored as "Current".
            .INSTALLATION_DATE = GetDateString(dtInstallationDate.Value)
            .SERIAL_NUMBER = txtSerialNumber.Text
            .MODEL_YEAR = txtModelYear.Text

            ' These three IDs come from machine, where the combos' Validating handlers placed each
            ' SelectedValue.
            .LOCATION_ID = machine.LOCATION_ID
            .VENDOR_ID = machine.VENDOR_ID
            .WARRANTY_PERIOD_ID = machine.WARRANTY_PERIOD_ID

            .MAINTENANCE_PROCEDURE = txtMaintenanceProcedure.Text
            .MAINTENANCE_OP_COST_EFFECTIVE_DATE = GetDateString(dtMaintenanceOperatingCostEffectiveDate.Value)
            .MAINTENANCE_OP_COST_PER = cboMaintenanceOpertingCostPer.Text
            .MAINTENANCE_OP_COST = txtMaintenanceOperatingCost.Text
            .MAINTENANCE_PIECE_COST_EFFECTIVE_DATE = GetDateString(dtMaintenancePieceCostEffectiveDate.Value)
            .MAINTENANCE_PIECE_COST = txtMaintenancePieceCost.Text

            ' Only the percentage button decides. Unchecked, including when neither button is
            ' checked, stores amount; checked stores percentage. Example: percentage checked gives
            ' AMOUNT False and PERCENTAGE True.
            If rdoMaintenanceFixedOverheadPercentage.CheckState = CheckState.Unchecked Then
                .MAINTENANCE_FIXED_OH_AMOUNT = True
                .MAINTENANCE_FIXED_OH_PERCENTAGE = False
            Else
                .MAINTENANCE_FIXED_OH_AMOUNT = False
                .MAINTENANCE_FIXED_OH_PERCENTAGE = True
            End If
            .MAINTENANCE_FIXED_OH_VALUE = txtMaintenanceFixedOverheadValue.Text
            .MAINTENANCE_FIXED_OH_PER = cboMaintenanceFixedOverheadValuePer.Text
            .MAINTENANCE_FIXED_OH_EFFECTIVE_DATE = GetDateString(dtMaintenanceFixedOverheadEffectiveDate.Value)

            ' Same rule for variable overhead: the amount flag is True exactly when the percentage
            ' button is unchecked.
            If rdoMaintenanceVariableOverheadPercentage.CheckState = CheckState.Unchecked Then
                .MAINTENANCE_VARIABLE_OH_AMOUNT = True
                .MAINTENANCE_VARIABLE_OH_PERCENTAGE = False
            Else
                .MAINTENANCE_VARIABLE_OH_AMOUNT = False
                .MAINTENANCE_VARIABLE_OH_PERCENTAGE = True
            End If

            .MAINTENANCE_VARIABLE_OH_VALUE = txtMaintenanceVariableOverheadValue.Text
            .MAINTENANCE_VARIABLE_OH_PER = cboMaintenanceVariableOverheadValuePer.Text
            .MAINTENANCE_VARIABLE_OH_EFFECTIVE_DATE = GetDateString(dtMaintenanceVariableOverheadEffectiveDate.Value)

            ' The ID is set through the concrete MachineDefinition type. The cast throws
            ' InvalidCastException if the factory hands back a different IMachineDefinition
            ' implementation.
            CType(obj, MachineDefinition).MACHINE_DEFINITION_ID = LastSavedRecordID
            .Save()

            Return True
        End With

    End Function

    ''' <summary>
    ''' Inserts a new record under newName. It fills a fresh domain object the same way InternalSave
    ''' does and asks it for insert master and audit messages. It then writes the master message as
    ''' a row and takes the table's highest ID as this record's ID.
    ''' </summary>
    Private Function InternalSaveAs(ByVal newName As String) As Boolean

        Dim obj As IMachineDefinition = BELMEVELDomainModel.GetDomainObject(Of IMachineDefinition)()
        With obj
            ' newName is the only difference from the fields InternalSave writes; Save passes the
            ' typed name.
            .MACHINE_DEFINITION = newName
            .DESCRIPTION = txtDescription.Text

            .MACHINE_CATEGORY_ID = machine.MACHINE_CATEGORY_ID

            .INSTALLATION_DATE = GetDateString(dtInstallationDate.Value)
            .SERIAL_NUMBER = txtSerialNumber.Text
            .MODEL_YEAR = txtModelYear.Text

            .LOCATION_ID = machine.LOCATION_ID
            .VENDOR_ID = machine.VENDOR_ID
            .WARRANTY_PERIOD_ID = machine.WARRANTY_PERIOD_ID

            .MAINTENANCE_PROCEDURE = txtMaintenanceProcedure.Text
            .MAINTENANCE_OP_COST_EFFECTIVE_DATE = GetDateString(dtMaintenanceOperatingCostEffectiveDate.Value)
            .MAINTENANCE_OP_COST_PER = cboMaintenanceOpertingCostPer.Text
            .MAINTENANCE_OP_COST = txtMaintenanceOperatingCost.Text
            .MAINTENANCE_PIECE_COST_EFFECTIVE_DATE = GetDateString(dtMaintenancePieceCostEffectiveDate.Value)
            .MAINTENANCE_PIECE_COST = txtMaintenancePieceCost.Text

            If rdoMaintenanceFixedOverheadPercentage.CheckState = CheckState.Unchecked Then
                .MAINTENANCE_FIXED_OH_AMOUNT = True
                .MAINTENANCE_FIXED_OH_PERCENTAGE = False
            Else
                .MAINTENANCE_FIXED_OH_AMOUNT = False
                .MAINTENANCE_FIXED_OH_PERCENTAGE = True
            End If
            .MAINTENANCE_FIXED_OH_VALUE = txtMaintenanceFixedOverheadValue.Text
            .MAINTENANCE_FIXED_OH_PER = cboMaintenanceFixedOverheadValuePer.Text
            .MAINTENANCE_FIXED_OH_EFFECTIVE_DATE = GetDateString(dtMaintenanceFixedOverheadEffectiveDate.Value)

            If rdoMaintenanceVariableOverheadPercentage.CheckState = CheckState.Unchecked Then
                .MAINTENANCE_VARIABLE_OH_AMOUNT = True
                .MAINTENANCE_VARIABLE_OH_PERCENTAGE = False
            Else
                .MAINTENANCE_VARIABLE_OH_AMOUNT = False
                .MAINTENANCE_VARIABLE_OH_PERCENTAGE = True
            End If

            .MAINTENANCE_VARIABLE_OH_VALUE = txtMaintenanceVariableOverheadValue.Text
            .MAINTENANCE_VARIABLE_OH_PER = cboMaintenanceVariableOverheadValuePer.Text
            .MAINTENANCE_VARIABLE_OH_EFFECTIVE_DATE = GetDateString(dtMaintenanceVariableOverheadEffectiveDate.Value)

            'Generate Xml Message 
            genericMST = .INSERT_GENERIC_MASTER()
            ' Kept beside genericMST. Within this class only genericMST is read again, by
            ' GetTransactionType.
            genericAud = .INSERT_GENERIC_AUDIT()
            identityColumnName = "MACHINE_DEFINITION_ID"

        End With
        ' The master message becomes the machine's row: its table, its attributes the columns.
        Dim msg As XElement = XElement.Parse(genericMST)
        ' The TABLE attribute names the table, and every other attribute becomes a column keyed by
        ' its local name. Example: TABLE="MACHINE_DEFINITION" plus DESCRIPTION and SERIAL_NUMBER
        ' attributes gives a two-column insert. ToDictionary throws if two attributes share a
        ' local name.
        CompanyConnect.insert(msg.@TABLE, msg.Attributes().Where(Function(a) a.Name.LocalName <> "TABLE").ToDictionary(Function(a) a.Name.LocalName, Function(a) a.Value))
        ' LastSavedRecordID becomes the highest MACHINE_DEFINITION_ID when the query runs. Later
        ' saves overwrite that row and DeleteEntry removes it; CInt throws if the query returns no
        ' usable number.
        LastSavedRecordID = CInt(New DBMisc().ExecuteQueryReturnField("SELECT MAX(MACHINE_DEFINITION_ID) FROM MACHINE_DEFINITION"))
        Return True
    End Function

    Public Function Save() As Boolean Implements IDataEntry.Save

        Dim result As Boolean

        ' A blank or spaces-only name is refused with a balloon before anything is written.
        If txtMachineDefinition.Text.Trim() = "" Then
            ShowRequiredFieldErrorBalloon(txtMachineDefinition)
            Return False
        End If
        ClearError(txtMachineDefinition)
        ' Example: after a first insert sets LastSavedRecordID to 12, a later save outside add
        ' mode overwrites row 12. In add mode, or while the ID is still 0, it inserts again.
        If Not IsAddMode AndAlso LastSavedRecordID > 0 Then result = InternalSave() Else result = InternalSaveAs(txtMachineDefinition.Text)

        If Not result Then Return False

        Dim evtArgs As New MasterSaveEventArgs
        With evtArgs
            .MasterName = Master_Machine
            .UnderView = UnderView_Machine_Definition
            ' ChangeAgent carries the shown category text and ID its selected value; NewValue is
            ' the name untrimmed.
            .ChangeAgent = cmbUnderView.Text
            .NewValue = txtMachineDefinition.Text
            .ID = cmbUnderView.SelectedValue

        End With

        ' Raised only after a write completes, so listeners never see a rejected save.
        RaiseEvent AfterMasterSave(Me, evtArgs)

        Return True

    End Function

    ''' <summary>
    ''' No body, so it returns False, the default for Boolean.
    ''' </summary>
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function

#Region "Security Methods"

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' 0 means nothing has been saved in this entry, or it was already deleted, so there is
        ' nothing to remove.
        If LastSavedRecordID = 0 Then Return
        ' Only the ID is given to the object that performs the delete.
        Dim obj As New MachineDefinition With {.MACHINE_DEFINITION_ID = LastSavedRecordID}
        obj.Delete()
        ' Reset so that a second delete does nothing and the next Save inserts rather than
        ' overwriting the removed row.
        LastSavedRecordID = 0
    End Sub
#End Region

#Region "Interface Implementation Methods"

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Type.ToString gives the namespace-qualified name, so moving the class to another
        ' namespace changes this ID.
        Return GetType(frmMachineDefinition).ToString
    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' Returns the same value for every instance.
        Return MultiUserSecurity.NOT_AVAILABLE
    End Function

#End Region

    Protected Overrides Sub ShowSearchMaster()
    End Sub

#End Region

#Region "ValidatingEvents"
    ''' <summary>
    ''' Cancelling Validating keeps focus in the box until a name is typed. A valid name is written
    ''' into machine at once.
    ''' </summary>
    Private Sub txtMachineDefinition_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMachineDefinition.Validating
        With txtMachineDefinition
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtMachineDefinition)
                e.Cancel = True
            Else
                ' The typed name also reaches machine here; the save paths themselves read
                ' txtMachineDefinition.Text.
                machine.MACHINE_DEFINITION = txtMachineDefinition.Text
            End If
        End With
    End Sub

    Private Sub txtDescription_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDescription.Validating
        With txtDescription
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtDescription)
                e.Cancel = True
            Else
                ' machine.DESCRIPTION is set here, while both save paths read txtDescription.Text
                ' directly.
                machine.DESCRIPTION = txtDescription.Text
            End If
        End With
    End Sub

    Private Sub cboVendor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVendor.KeyDown
        With cboVendor
            ' F4 reloads the vendor list, and Handled keeps the key from also opening the
            ' drop-down. Enter opens the vendor search screen, located by name through
            ' ShowNumericPopup.
            If e.KeyCode = Keys.F4 Then
                FillVendor()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ShowNumericPopup("frmVendorSearchView")
            End If
        End With
    End Sub

    Private Sub cboVendor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboVendor.Validating
        With cboVendor
            ' Passes with a selected item or a non-zero SelectedValue. With nothing selected,
            ' SelectedValue is Nothing and CType gives 0, so unlisted typed text is refused as
            ' invalid input.
            If .SelectedIndex >= 0 OrElse Not CType(cboVendor.SelectedValue, Integer) = 0 Then
                If .Text = String.Empty Then
                    ShowRequiredFieldErrorBalloon(cboVendor)
                    e.Cancel = True
                Else
                    ' SelectedValue is the VENDOR_ID column set as ValueMember in FillVendor.
                    machine.VENDOR_ID = cboVendor.SelectedValue
                End If
            Else
                ShowInvalidInputErrorBalloon(cboVendor)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub cboWarranty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboWarranty.KeyDown
        With cboWarranty
            ' Same keys as the vendor combo: F4 reloads warranties, and Enter opens the warranty
            ' screen by name.
            If e.KeyCode = Keys.F4 Then
                FillWarranty()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ShowNumericPopup("frmWarrantyView")
            End If
        End With
    End Sub

    Private Sub cboWarranty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboWarranty.Validating
        With cboWarranty
            ' Same acceptance rule as the vendor combo. The accepted value goes to
            ' machine.WARRANTY_PERIOD_ID.
            If .SelectedIndex >= 0 OrElse Not CType(cboWarranty.SelectedValue, Integer) = 0 Then
                If .Text = String.Empty Then
                    ShowRequiredFieldErrorBalloon(cboWarranty)
                    e.Cancel = True
                Else
                    machine.WARRANTY_PERIOD_ID = cboWarranty.SelectedValue
                End If
            Else
                ShowInvalidInputErrorBalloon(cboWarranty)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub cboLocation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLocation.KeyDown
        With cboLocation
            ' F4 reloads locations; Enter opens the location screen by name.
            If e.KeyCode = Keys.F4 Then
                FillLocation()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ShowNumericPopup("frmLocationView")
            End If
        End With
    End Sub

    Private Sub cboLocation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboLocation.Validating
        With cboLocation
            ' Same acceptance rule again. The accepted LOCATION_ID goes into machine.
            If .SelectedIndex >= 0 OrElse Not CType(cboLocation.SelectedValue, Integer) = 0 Then
                If .Text = String.Empty Then
                    ShowRequiredFieldErrorBalloon(cboLocation)
                    e.Cancel = True
                Else
                    machine.LOCATION_ID = cboLocation.SelectedValue
                End If
            Else
                ShowInvalidInputErrorBalloon(cboLocation)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub dtInstallationDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtInstallationDate.Validating
        With dtInstallationDate
            ' A date left cleared, as CreateNew leaves it, is refused with an invalid-date
            ' balloon.
            If .Value = Nothing Then
                ShowInvalidDateErrorBalloon(dtInstallationDate)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub txtSerialNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSerialNumber.Validating
        With txtSerialNumber
            ' These text checks only test for empty text. Content such as a non-numeric year or
            ' cost is saved exactly as typed.
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtSerialNumber)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub txtModelYear_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtModelYear.Validating
        With txtModelYear
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtModelYear)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub txtMaintenanceProcedure_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMaintenanceProcedure.Validating
        With txtMaintenanceProcedure
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtMaintenanceProcedure)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub txtMaintenanceOperatingCost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMaintenanceOperatingCost.Validating
        With txtMaintenanceOperatingCost
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtMaintenanceOperatingCost)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub cboMaintenanceOpertingCostPer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMaintenanceOpertingCostPer.Validating
        With cboMaintenanceOpertingCostPer
            ' CreateNew clears this combo after Load picked Hour, so each new entry needs a unit
            ' chosen before focus can leave.
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(cboMaintenanceOpertingCostPer)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub dtMaintenanceOperatingCostEffectiveDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtMaintenanceOperatingCostEffectiveDate.Validating
        With dtMaintenanceOperatingCostEffectiveDate
            If .Value = Nothing Then
                ShowInvalidDateErrorBalloon(dtMaintenanceOperatingCostEffectiveDate)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub txtMaintenancePieceCost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMaintenancePieceCost.Validating
        With txtMaintenancePieceCost
            If .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtMaintenancePieceCost)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub dtMaintenancePieceCostEffectiveDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtMaintenancePieceCostEffectiveDate.Validating
        With dtMaintenancePieceCostEffectiveDate
            If .Value = Nothing Then
                ShowInvalidDateErrorBalloon(dtMaintenancePieceCostEffectiveDate)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub rdoMaintenanceFixedOverheadAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rdoMaintenanceFixedOverheadAmount.Validating
        With rdoMaintenanceFixedOverheadAmount
            ' Fails only when neither button of the pair is checked, so checking either one
            ' satisfies both buttons' handlers.
            If .CheckState = CheckState.Unchecked AndAlso rdoMaintenanceFixedOverheadPercentage.CheckState = CheckState.Unchecked Then
                ShowRequiredFieldErrorBalloon(rdoMaintenanceFixedOverheadAmount)
                e.Cancel = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Hooked to ValueChangedByUser. It enables the value box and unit combo, whose Validating
    ''' handlers then require them to be filled.
    ''' </summary>
    Private Sub rdoMaintenanceFixedOverheadPercentage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMaintenanceFixedOverheadPercentage.ValueChangedByUser
        txtMaintenanceFixedOverheadValue.Enabled = True
        cboMaintenanceFixedOverheadValuePer.Enabled = True
    End Sub

    Private Sub rdoMaintenanceFixedOverheadPercentage_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rdoMaintenanceFixedOverheadPercentage.Validating
        With rdoMaintenanceFixedOverheadPercentage
            ' Passing this check also enables the value box and unit combo, the same as a user
            ' change does.
            If .CheckState = CheckState.Unchecked AndAlso rdoMaintenanceFixedOverheadAmount.CheckState = CheckState.Unchecked Then
                ShowRequiredFieldErrorBalloon(rdoMaintenanceFixedOverheadPercentage)
                e.Cancel = True
            Else
                txtMaintenanceFixedOverheadValue.Enabled = True
                cboMaintenanceFixedOverheadValuePer.Enabled = True
            End If
        End With
    End Sub

    Private Sub txtMaintenanceFixedOverheadValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMaintenanceFixedOverheadValue.Validating
        With txtMaintenanceFixedOverheadValue
            ' Enabled is part of the test, so a disabled box may stay empty without an error.
            If .Enabled = True AndAlso .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtMaintenanceFixedOverheadValue)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub cboMaintenanceFixedOverheadValuePer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMaintenanceFixedOverheadValuePer.Validating
        With cboMaintenanceFixedOverheadValuePer
            ' Like the value box, the unit is required only while enabled.
            If .Enabled = True AndAlso .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(cboMaintenanceFixedOverheadValuePer)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub dtMaintenanceFixedOverheadEffectiveDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtMaintenanceFixedOverheadEffectiveDate.Validating
        With dtMaintenanceFixedOverheadEffectiveDate
            ' Same cleared-date rule as the other date boxes.
            If .Value = Nothing Then
                ShowInvalidDateErrorBalloon(dtMaintenanceFixedOverheadEffectiveDate)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub rdoMaintenanceVariableOverheadAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rdoMaintenanceVariableOverheadAmount.Validating
        With rdoMaintenanceVariableOverheadAmount
            ' Variable overhead follows the same paired-button rule as fixed overhead.
            If .CheckState = CheckState.Unchecked AndAlso rdoMaintenanceVariableOverheadPercentage.CheckState = CheckState.Unchecked Then
                ShowRequiredFieldErrorBalloon(rdoMaintenanceVariableOverheadAmount)
                e.Cancel = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enables the variable-overhead value and unit, which then become required.
    ''' </summary>
    Private Sub rdoMaintenanceVariableOverheadPercentage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMaintenanceVariableOverheadPercentage.ValueChangedByUser
        txtMaintenanceVariableOverheadValue.Enabled = True
        cboMaintenanceVariableOverheadValuePer.Enabled = True
    End Sub

    Private Sub rdoMaintenanceVariableOverheadPercentage_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rdoMaintenanceVariableOverheadPercentage.Validating
        With rdoMaintenanceVariableOverheadPercentage
            ' As for fixed overhead, passing also enables the value box and unit combo.
            If .CheckState = CheckState.Unchecked AndAlso rdoMaintenanceVariableOverheadAmount.CheckState = CheckState.Unchecked Then
                ShowRequiredFieldErrorBalloon(rdoMaintenanceVariableOverheadPercentage)
                e.Cancel = True
            Else
                txtMaintenanceVariableOverheadValue.Enabled = True
                cboMaintenanceVariableOverheadValuePer.Enabled = True
            End If
        End With
    End Sub

    Private Sub txtMaintenanceVariableOverheadValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMaintenanceVariableOverheadValue.Validating
        With txtMaintenanceVariableOverheadValue
            ' Required only while enabled.
            If .Enabled = True AndAlso .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(txtMaintenanceVariableOverheadValue)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub cboMaintenanceVariableOverheadValuePer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMaintenanceVariableOverheadValuePer.Validating
        With cboMaintenanceVariableOverheadValuePer
            ' Required only while enabled, like the value box above.
            If .Enabled = True AndAlso .Text = String.Empty Then
                ShowRequiredFieldErrorBalloon(cboMaintenanceVariableOverheadValuePer)
                e.Cancel = True
            End If
        End With
    End Sub

    Private Sub dtMaintenanceVariableOverheadEffectiveDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtMaintenanceVariableOverheadEffectiveDate.Validating
        With dtMaintenanceVariableOverheadEffectiveDate
            ' Same cleared-date rule.
            If .Value = Nothing Then
                ShowInvalidDateErrorBalloon(dtMaintenanceVariableOverheadEffectiveDate)
                e.Cancel = True
            End If
        End With
    End Sub

#End Region

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

        ' Create while the insert message from InternalSaveAs is held, Alter otherwise.
        e.TransactionType = GetTransactionType()
    End Sub

#Region "Screen Layout - Resize related code"


    Private Sub frmMachineDefinition_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Resize event will be called when scaling.
        'Once the ResizeEnd event is fired then set the state to false
        'So that from ResizeBegin event will make Resizing as true
        'And from ResizeEnd state will be set to false.
        'This way we can figure out that Resize event was generated due to scaling or Resize.
        If Not IsResizing Then
            ' Unselect has an empty body, so a resize outside a drag does nothing further.
            Unselect(sender, e)
        End If
    End Sub

    Private Sub Unselect(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmMachineDefinition_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Set at the start of a user drag and cleared at its end, so the Resize events in between
        ' are told apart from other resizes.
        IsResizing = True
    End Sub

    Private Sub frmMachineDefinition_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        IsResizing = False
    End Sub

#End Region

#Region "Table Layout Event Handlers"

    Private Sub TableLayoutPanel1_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles TableLayoutPanel1.Layout
        ' Runs on every layout of the panel. Only when RestoreOnResize is set and the screen is a
        ' maximized MDI child does it force the width back to Panel_1Width.
        If RestoreOnResize AndAlso IsMDIChildMaximized Then
            ' AutoScroll is off while the width is assigned and turned back on afterwards, leaving
            ' the panel scrollable at its loaded width.
            TableLayoutPanel1.AutoScroll = False
            TableLayoutPanel1.Width = Panel_1Width
            TableLayoutPanel1.AutoScroll = True
        End If
    End Sub

#End Region

End Class
