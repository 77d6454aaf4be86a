#Region "Imports"

Imports BELMEVEL.DataAccess
Imports System.Drawing.Printing
Imports BELMEVEL.Security
Imports BELMEVEL.SharedSecurity
Imports System.ComponentModel
Imports Common.BusinessLogic
Imports Common.Interfaces
Imports log4net
Imports BELMEVEL.UtilityMethods

#End Region

Public Class frmSequence
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity

#Region "Variables"
    Dim sequence As ISequence 'Declare an instance of the Business Logic object for the GUI

#End Region

#Region "Screen state"
    ''' <summary>The process the screen carries out (its security key).</summary>
    Private Property ProcessID As EnumGUIProcess
    ''' <summary>Whether the key fields take input (Disabled while a new entry is made).</summary>
    Private Property ShowKeyFields_Master As Common.Enumerations.Enabled_Disabled
    ''' <summary>The under-view list's current view ("NewSequence" keeps the list as it is).</summary>
    Private Property CurrentView As String = ""

    ''' <summary>The preferences of the current user.</summary>
    Private ReadOnly Property UserPreferences() As UserPreferences
        Get
            Return New UserPreferences()
        End Get
    End Property

    ''' <summary>The screen edits seq from now on: its values are shown.</summary>
    Private Sub BindToSequenceObject(ByVal seq As ISequence)
        sequence = seq
        txtSequenceNumber.Text = seq.SequenceNumber
        txtDescription.Text = seq.Description
        txtNoOfMachines.Text = CStr(seq.NoOfMachines)
        txtMachineTime.Text = CStr(seq.MachineTime)
        txtQueueTime.Text = CStr(seq.QueueTime)
        txtMoveTime.Text = CStr(seq.MoveTime)
        txtCycleTime.Text = CStr(seq.CycleTime)
        txtPercentNextStart.Text = CStr(seq.PercentNextStart)
        txtQuantityNextStart.Text = CStr(seq.QuantityNextStart)
        Dim wc As WorkCenter = TryCast(seq.WorkCenter, WorkCenter)
        cboWorkCenter.Value = If(wc Is Nothing, Nothing, CObj(wc.XWorkCenter))
        FillcboMachine()
        Dim md As MachineDefinition = TryCast(seq.Machine, MachineDefinition)
        cboMachine.Value = If(md Is Nothing, Nothing, CObj(md.XMachine))
        Dim cs As Sequence = TryCast(seq.Sequence, Sequence)
        cboSequence.Value = If(cs Is Nothing, Nothing, CObj(cs.XSequence))
    End Sub

    ''' <summary>Puts the screen's values into seq.</summary>
    Private Sub BindToBusinessObject(ByVal seq As ISequence)
        seq.SequenceNumber = txtSequenceNumber.Text
        seq.Description = txtDescription.Text
        If cboWorkCenter.SelectedItem IsNot Nothing Then seq.WorkCenter = cboWorkCenter.SelectedItem
        seq.Machine = cboMachine.SelectedItem
        If IsNumeric(txtNoOfMachines.Text) Then seq.NoOfMachines = CInt(txtNoOfMachines.Text)
        If IsNumeric(txtMachineTime.Text) Then seq.MachineTime = CInt(txtMachineTime.Text)
        If IsNumeric(txtQueueTime.Text) Then seq.QueueTime = CInt(txtQueueTime.Text)
        If IsNumeric(txtMoveTime.Text) Then seq.MoveTime = CInt(txtMoveTime.Text)
        If IsNumeric(txtCycleTime.Text) Then seq.CycleTime = CInt(txtCycleTime.Text)
        If IsNumeric(txtPercentNextStart.Text) Then seq.PercentNextStart = CInt(txtPercentNextStart.Text)
        If IsNumeric(txtQuantityNextStart.Text) Then seq.QuantityNextStart = CInt(txtQuantityNextStart.Text)
        seq.Sequence = cboSequence.SelectedItem
        seq.NextRunSequence = cboNextRunSequence.SelectedItem
    End Sub

    ''' <summary>Shows seq on the screen, as when it is picked in the under-view list.</summary>
    Private Sub cmbUnderView_Navigation(ByVal seq As ISequence)
        BindToSequenceObject(seq)
        Button.CheckFormControls(Me)
    End Sub

    ''' <summary>The under-view choices of a search ("name=value" pairs joined by ';').</summary>
    Private Function ProcessUnderviewString(ByVal underViews As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        If String.IsNullOrEmpty(underViews) Then Return result
        For Each pair As String In underViews.Split(";"c)
            Dim at As Integer = pair.IndexOf("="c)
            If at > 0 Then result(pair.Substring(0, at).Trim()) = pair.Substring(at + 1).Trim()
        Next
        Return result
    End Function
#End Region

#Region "Event Handlers"

#Region "IDataEntry Members"

    Private Sub FillUnderView()
        FillcmbUnderView()
        FillcboWorkCenter()

    End Sub
    Private Sub FillcmbUnderView(Optional ByVal ID As Integer = -1)
        If (Not cmbUnderView Is Nothing) Then
            'Avoid un necessary population of NewSequence View if one already loaded when locating a sequence
            If (Me.CurrentView <> "NewSequence") Then
                cmbUnderView.Clear()
                Dim sequence = New Sequence()
                ' Lists are sorted by Description so they match the displayed text.
                cmbUnderView.DataSource = sequence.SelectAll(pOrderBy:="Description", pPopulate:=True)

                cmbUnderView.DisplayMember = "Description"
                ' DisplayMember and ValueMember must match property names on the bound objects; a
                ' mismatch shows nothing.
                cmbUnderView.ValueMember = "XSequence"

                ' -1 means no record to select; any other ID positions the under-view on that
                ' sequence after reloading.
                If (ID <> -1) Then
                    cmbUnderView.Value = ID
                End If
            End If
        End If
    End Sub

    Private Sub FillcboMachine()
        ' The machine list is the selected work centre's children, so it is rebuilt on every work
        ' centre change and validation.
        If (Not cboWorkCenter Is Nothing And Not cboWorkCenter.Value Is Nothing And cboWorkCenter.Value <> "") Then

            cboMachine.DataSource = cboWorkCenter.SelectedItem.GetChildren(pPopulate:=True)
            cboMachine.DisplayMember = "Description"
            cboMachine.ValueMember = "XMachine"
        End If
    End Sub

    Private Sub FillcboWorkCenter()
        If (Not cboWorkCenter Is Nothing) Then

            Dim wc As WorkCenter = New WorkCenter()

            cboWorkCenter.DataSource = wc.SelectAll(pOrderBy:="Description", pPopulate:=True)
            cboWorkCenter.DisplayMember = "Description"
            cboWorkCenter.ValueMember = "XWorkCenter"

        End If
    End Sub

    Private Sub FillSequenceCombo(Optional ByVal ID As Integer = -1)
        If (Not cboSequence Is Nothing) Then
            cboSequence.Clear()
            Dim sequence As ISequence = New Sequence()

            cboSequence.DataSource = sequence.SelectAll(pOrderBy:="Description", pPopulate:=True)
            cboSequence.DisplayMember = "Description"
            cboSequence.ValueMember = "XSequence"
            If (ID <> -1) Then
                cboSequence.Value = ID
            End If

        End If
    End Sub
    Private Sub FillCombo()
        FillSequenceCombo()
        FillcboMachine()
    End Sub
    ''' <summary>
    ''' This will initialise the screen with the required values inorder to add a new record 
    ''' <para>Called when new button is clicked </para>
    ''' </summary>
    ''' <remarks>  </remarks>
    Private Sub frmSequence_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LastLoadedForm = Me

        'UPGRADE_INFO (#0573): The 'Form' object has a 'KeyPreview' property, which must be enabled for forms that specify key event handlers.
        Me.KeyPreview = True

        ' The field must exist before any Validating handler fires, because every handler writes
        ' straight into it.
        sequence = New Sequence()
        'Set the appropriate feature on the form based on user access level assigned
        'to this form name.
        Me.ProcessID = EnumGUIProcess.EquipmentSequence
        Dim securityObject As SharedSecurity.Security = New SharedSecurity.Security()
        securityObject.InitSecurity(CType(Me, SharedSecurity.IMultiUserSecurity), Common.Enumerations.SecurityTypes.ReadWrite)

    End Sub

    '----------------------------------------------------------------
    ' navigation event handler for currencies on this page
    '----------------------------------------------------------------

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        If Not (cmbUnderView.SelectedItem Is Nothing) Then

            ' This local shadows the form-level sequence, so navigation hands the selected record
            ' to the binding and leaves the field unchanged.
            Dim sequence As ISequence = CType(cmbUnderView.SelectedItem, ISequence)

            sequence.Populate()
            BindToSequenceObject(sequence)

        End If
        ' Button states are refreshed even when no item is selected.
        Button.CheckFormControls(Me)
    End Sub

    ''' <summary>
    ''' The InitSecurity method which is called in the database object will
    ''' decide which of the SetFeaturesXXXX methods to call. This is based on
    ''' the users multiuser level as defined in the database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ITrackFeatures_FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
        FillUnderView()
        FillCombo()
    End Sub

#Region "User Interface Functions"

    Sub IDataEntry_CancelEntry() Implements IDataEntry.CancelEntry
        Dim strMessage As String

        Try
            strMessage = (BELMEVELMessageRepository.GetMessage(BELMEVELMessageRepository.BELMEVELMessages.CancelDataMessage))

            Dim result As Integer = MsgBox(strMessage, MsgBoxStyle.YesNo)
            If result = MsgBoxResult.Yes Then
                ' Confirming cancel only refreshes the button states; it does not restore any
                ' field values.
                Button.CheckFormControls(Me)
            End If
        Catch ex As Exception
            MsgBox(BELMEVELMessageRepository.GetMessage(BELMEVELMessageRepository.BELMEVELMessages.UnexpectedErrorOccured, ex.ToString))
        End Try

    End Sub
    Private Sub IDataEntry_PrintDirect() Implements IDataEntry.PrintDirect
        MsgBox("Print Direct not implemented")
    End Sub
    Private Sub IDataEntry_PrintPreview() Implements IDataEntry.PrintPreview
        MsgBox("Print Preview not implemented")
    End Sub
    Public Overloads Sub CreateNew() Implements BELMEVEL.IDataEntry.CreateNew
        Try
            Dim lngUnderViewCount As Integer

            lngUnderViewCount = cmbUnderView.List.Count

            'Show Key fields are disabled when creating a new item.
            Me.ShowKeyFields_Master = Common.Enumerations.Enabled_Disabled.Disabled

            ' Setup GUI housekeeping status variables.
            MyBase.CreateNew()  'This calls the base class version not THIS function as if it was a recursive call.

            ' Each new entry gets a new Sequence, so the next save adds a record.
            BindToSequenceObject(New Sequence())

            'Determine state of ShowKeyFields flag then update the GUI's display and control state accordingly.
            cmbUnderView.Enabled = (Me.ShowKeyFields_Master <> Common.Enumerations.Enabled_Disabled.Enabled)

            'Return focus to Key Combobox as first input item.
            cboSequence.Focus()

        Catch Ex As Exception
            BELMEVELLogger.LogSoftwareException(New BELMEVELSoftwareException(Ex.ToString()))
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when both binding and Save complete. Any exception is logged and
    ''' swallowed, and the function falls through to its default of False.
    ''' </summary>
    Private Function InternalSave() As Boolean

        If txtSequenceNumber.Text.Trim() = "" Then
            ShowRequiredFieldErrorBalloon(txtSequenceNumber)
            Return False
        End If
        ClearError(txtSequenceNumber)
        Try

            BindToBusinessObject(sequence)
            sequence.Save()
            Return True

        Catch Ex As Exception
            BELMEVELLogger.LogSoftwareException(Ex)
        End Try

    End Function

    ''' <summary>
    ''' Exceptions are logged, not rethrown, so a failed Save As leaves the user on the form with no
    ''' message.
    ''' </summary>
    Private Function InternalSaveAs(ByVal newName As String) As Boolean

        Dim user As IPerson
        user = Me.UserPreferences.CurrentUser
        Try

            BindToBusinessObject(sequence)
            sequence.SaveAs(newName)

        Catch Ex As Exception
            BELMEVELLogger.LogSoftwareException(Ex)
        End Try

    End Function

    '********************************************************************************
    ' Function Save() As Boolean
    ' Save is the event handler for when the save button is pressed. It
    ' will psi the save operation and call the InternalSave routine to save
    ' the data.
    '********************************************************************************
    Public Overloads Function Save() As Boolean Implements IDataEntry.Save


        Dim bResult As Boolean
        bResult = InternalSave()
        Save = bResult

        ' The memento is cleared and the buttons refreshed whatever InternalSave returned,
        ' including after a logged failure.
        Try
            sequence.ClearMemento()
            Button.CheckFormControls(Me)

        Catch Ex As Exception
            BELMEVELLogger.LogSoftwareException(Ex)
        End Try

    End Function


    '********************************************************************************
    ' Function SaveAs() As Boolean
    ' SaveAs is the event handler when the save as button is pressed. For this
    ' case we will call the save and give it a new name.
    '********************************************************************************
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Dim strInputCode As String          'New code name entered manually
        Dim bolFlag As Boolean              'Result status holder

        'Prompt user to enter a code name for the new sequence.
        If Security.RequestNewMasterKey(pForm:=Me, pNewMasterKey:=strInputCode, wkUnit:=sequence) = Windows.Forms.DialogResult.OK Then
            ' When the key prompt is not confirmed with OK, SaveAs returns False without saving.
            bolFlag = InternalSaveAs(strInputCode)
        End If
        SaveAs = bolFlag
    End Function

    Sub IDataEntry_SynchronizeData() Implements IDataEntry.SynchronizeData

        cmbUnderView.SynchronizeData()
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        Dim strMessage As String

        '****************************** Delete code bits ******************************
        'Add any parent delete based logic
        'Add any child delete based logic

        strMessage = (BELMEVELMessageRepository.GetMessage(BELMEVELMessageRepository.BELMEVELMessages.DeleteDataMessage))
        Dim result As Integer = MsgBox(strMessage, MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        Else
            sequence.Delete()
            Button.CheckFormControls(Me)
            ' After a delete the form is reset to a blank entry so that no controls remain
            ' bound to the removed record.
            CreateNew()
        End If

    End Sub

    '********************************************************************************
    ' Function GetWindowID() As String
    ' Interface Method to support Security. Return a String that indentifies
    ' the window in the database for this form.
    '********************************************************************************
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' The window ID is the designer Name "frmSequence", so renaming the form changes the key
        ' used for the security lookup.
        Return (Me.Name)
    End Function

    '********************************************************************************
    ' Function GetMultiUserSecurityID As Guid
    ' Interface Method to support Security. Returns a Guid to the specific record
    ' in the MultiUserSecurity table.
    '********************************************************************************
    Public Function GetMultiUserSecurityID() As BELMEVEL.MultiUserSecurity Implements SharedSecurity.IMultiUserSecurity.GetMultiUserSecurityID
        Return SharedSecurity.MultiUserSecurity.Masters
    End Function

#End Region


#End Region

#End Region

    Private Sub txtSequenceNumber_Validating(ByVal eventSender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSequenceNumber.Validating
        sequence.SequenceNumber = txtSequenceNumber.Text
    End Sub

    Private Sub txtDescription_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDescription.Validating
        sequence.Description = txtDescription.Text
    End Sub

    Private Sub cboWorkCenter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboWorkCenter.KeyDown
        cboWorkCenter.AutoCompleteCombo_KeyDown(cboWorkCenter, sender, e)
    End Sub

    Private Sub cboWorkCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWorkCenter.SelectedIndexChanged
        FillcboMachine()
    End Sub

    Private Sub cboWorkCenter_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboWorkCenter.Validating
        ' A cleared work centre selection leaves the previous WorkCenter on the object. The
        ' machine and sequence combos below assign SelectedItem even when it is Nothing.
        If (Not (cboWorkCenter.SelectedItem Is Nothing)) Then
            sequence.WorkCenter = cboWorkCenter.SelectedItem
        End If
        FillcboMachine()
    End Sub

    Private Sub cboMachine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMachine.KeyDown
        cboMachine.AutoCompleteCombo_KeyDown(cboMachine, sender, e)
    End Sub

    Private Sub cboMachine_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMachine.Validating
        sequence.Machine = cboMachine.SelectedItem
    End Sub

    Private Sub txtCycleTime_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCycleTime.Validating
        ' A blank or non-numeric entry only clears the box and leaves the previous CycleTime on
        ' the object, so emptying the field never resets the stored value. Numeric text goes
        ' through CInt, which rounds half to even: "2.5" gives 2 and "3.5" gives 4. Text that
        ' passes IsNumeric but exceeds the Integer range throws OverflowException here. The other
        ' numeric boxes below follow the same rule.
        If Not IsNumeric(txtCycleTime.Text) Then
            txtCycleTime.Text = ""
        Else
            sequence.CycleTime = CInt(txtCycleTime.Text)
        End If
    End Sub

    Private Sub txtMachineTime_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMachineTime.Validating
        If Not IsNumeric(txtMachineTime.Text) Then
            txtMachineTime.Text = ""
        Else
            sequence.MachineTime = CInt(txtMachineTime.Text)
        End If
    End Sub

    Private Sub txtMoveTime_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMoveTime.Validating
        If Not IsNumeric(txtMoveTime.Text) Then
            txtMoveTime.Text = ""
        Else
            sequence.MoveTime = CInt(txtMoveTime.Text)
        End If
    End Sub

    Private Sub cboNextRunSequence_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboNextRunSequence.Validating
        sequence.NextRunSequence = cboNextRunSequence.SelectedItem
    End Sub

    Private Sub txtNoOfMachines_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNoOfMachines.Validating
        If Not IsNumeric(txtNoOfMachines.Text) Then
            txtNoOfMachines.Text = ""
        Else
            sequence.NoOfMachines = CInt(txtNoOfMachines.Text)
        End If
    End Sub

    Private Sub txtPercentNextStart_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPercentNextStart.Validating
        If Not IsNumeric(txtPercentNextStart.Text) Then
            txtPercentNextStart.Text = ""
        Else
            sequence.PercentNextStart = CInt(txtPercentNextStart.Text)
        End If
    End Sub

    Private Sub txtQuantityNextStart_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQuantityNextStart.Validating
        If Not IsNumeric(txtQuantityNextStart.Text) Then
            txtQuantityNextStart.Text = ""
        Else
            sequence.QuantityNextStart = CInt(txtQuantityNextStart.Text)
        End If
    End Sub

    Private Sub txtQueueTime_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQueueTime.Validating
        If Not IsNumeric(txtQueueTime.Text) Then
            txtQueueTime.Text = ""
        Else
            sequence.QueueTime = CInt(txtQueueTime.Text)
        End If
    End Sub

    Protected Overrides Sub ShowSearchMaster()
        Dim frmSearch As New frmSequenceSearch
        frmSearch.ShowDialog(Me)
        ' Done and DialogResult are tested independently, so one search can first reset the form
        ' to a new entry and then load the chosen record.
        If (frmSearch.Done = True) Then
            CreateNew()
        End If
        If (frmSearch.DialogResult = MsgBoxResult.OK) Then
            Dim frmId As Integer = frmSearch.GetId()
            Dim sequence = New Sequence()
            sequence.XSequence = frmId
            sequence.Populate()
            cmbUnderView_Navigation(sequence)

            Dim underViews As Dictionary(Of String, String) = ProcessUnderviewString(frmSearch.GetSelectedUV)
            ' The under-view is refilled after navigation and passed the found ID so it shows that
            ' record as selected.
            FillcmbUnderView(frmId)

        End If
    End Sub

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        MyBase.AfterMasterSave2(e)
        ' Only the concurrent sequence and machine lists are refilled, so a newly saved sequence
        ' becomes selectable as a concurrent sequence.
        FillCombo()
    End Sub

    Private Sub cboSequence_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboSequence.Validating
        sequence.Sequence = cboSequence.SelectedItem
    End Sub
End Class
