' Edits leave types. The base form's cmbUnderView lists the saved records by LeaveName and ID, and
' choosing one loads its name, minimum, maximum, carry-forward, encashment, half-day and add-rate
' values into the controls. Load, FillList and the selection handler share the Initializing flag.
' It stays raised while the list is filled, so filling does not load a record. SaveData copies the
' controls onto a freshly reloaded ILeave; when Save reports no errors, it refills the list,
' reselects the saved ID and reads the record back. DeleteData removes the chosen record and
' clears the selection, and the Validating handlers pass edited values to the base's
' ChangeOnFormValue.
Imports System.ComponentModel

''' <summary>
''' Leave type master. Shows the record picked in cmbUnderView and writes the form's values back to
''' it. Each operation works on its own ILeave; field blankLeave is only ever reset to a blank one.
''' </summary>
Friend Class frmLeave : Inherits MasterBaseNew : Implements IDataEntry, IWindowID, IMultiUserSecurity
    Private view As ILeaveView
    Private blankLeave As ILeave


#Region "Windows Controls "

    ''' <summary>
    ''' Returns the fixed key "FRMLEAVE" by which IWindowID identifies this window.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return "FRMLEAVE"
    End Function

    Public Sub CancelEntry() Implements BELMEVEL.IDataEntry.CancelEntry

    End Sub

    ''' <summary>
    ''' ID 0 is the same blank-record value that EmptyFill uses. The fields go back to how the screen
    ''' opens (no name, 0s, nothing ticked) for the new leave type.
    ''' </summary>
    Public Sub CreateNew() Implements BELMEVEL.IDataEntry.CreateNew
        Dim i As ILeave = TCModel.CreateClass(GetType(ILeave))
        i.ID = 0
        ' The base's new-entry step runs first, so the values set below are the ones left showing.
        MyBase.CreateNew()
        ' With the selection at -1, the selection handler's SelectedIndex < 0 guard returns, so no
        ' record is loaded over the blank fields.
        cmbUnderView.SelectedIndex = -1
        Me.TxtLeaveName.Text = ""
        Me.TxtMin.Text = "0"
        Me.TxtMax.Text = "0"
        ' If ChkCf and ChkEncash were ticked, unticking them raises CheckStateChanged, which makes
        ' TxtMaxCF and TxtMaxEncash read-only again.
        Me.ChkCf.Checked = False
        Me.TxtMaxCF.Text = "0"
        Me.ChkEncash.Checked = False
        Me.TxtMaxEncash.Text = "0"
        Me.ChkHalfDay.Checked = False
        Me.TxtAddRate.Text = "0"
    End Sub

    Public Sub DeleteEntry() Implements BELMEVEL.IDataEntry.DeleteEntry
        DeleteData()
    End Sub

    Public Sub PrintDirect() Implements BELMEVEL.IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements BELMEVEL.IDataEntry.PrintPreview

    End Sub

    Public Function Save() As Boolean Implements BELMEVEL.IDataEntry.Save
        ' Passes on SaveData's result, which is True only when the ILeave reports no errors after
        ' Save.
        Return SaveData()
    End Function

    Public Function SaveAs() As Boolean Implements BELMEVEL.IDataEntry.SaveAs

    End Function

    Public Sub SynchronizeData() Implements BELMEVEL.IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements BELMEVEL.IDataEntry.FeaturesChanged

    End Sub

    Private Sub FillCombo()

    End Sub

    ''' <summary>Choosing a saved leave type in the base's record list shows it, to alter or delete.</summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' Initializing is raised while Load and FillList fill the list, so filling does not load a
        ' record. Index -1 means nothing is chosen, as after CreateNew, FillList or DeleteData, so
        ' there is nothing to retrieve.
        If Initializing OrElse cmbUnderView.SelectedIndex < 0 Then Return
        RetrieveData()
        ' After a record is loaded, the form is marked as altering an existing record rather than
        ' adding one.
        ModeCA = eSaveModeType.Alter
        IsAddMode = False

    End Sub

    ''' <summary>Lists the saved leave types again in the base's record list, choosing the one of id (none when Nothing).</summary>
    Private Sub FillList(ByVal id As Object)
        ' Raising Initializing around the fill and the reset to -1 keeps both selection changes
        ' from calling RetrieveData. The handler sees only the SelectedValue step that follows.
        Initializing = True
        FillComboFromView(cmbUnderView, New BOAL.LeaveView(), "LeaveName", "ID")
        cmbUnderView.SelectedIndex = -1
        Initializing = False
        ' Initializing is cleared before SelectedValue is set, so SelectedIndexChanged can load
        ' the record. For example, FillList(5) after a save selects the entry whose ID is 5 and
        ' shows it.
        If id IsNot Nothing Then cmbUnderView.SelectedValue = id
    End Sub

    Private Sub EmptyFill()
        blankLeave = TCModel.CreateClass(GetType(ILeave))
        blankLeave.ID = 0
    End Sub

    ''' <summary>
    ''' The local l is separate from field blankLeave, so the field is untouched until EmptyFill runs at the end. If
    ''' Fetch reports errors, the controls keep whatever they showed before.
    ''' </summary>
    Private Sub RetrieveData()
        Dim ID As Object
        Dim l As ILeave = TCModel.CreateClass(GetType(ILeave))
        ' The chosen list entry's ID is all that Reload works from. The controls are filled
        ' afterwards from the values Reload leaves on l.
        ID = ReadFromComboValue(cmbUnderView)
        l.ID = ReadFromComboValue(cmbUnderView)
        l.Reload()
        ' When there are no errors, every control is overwritten from l, so values typed but not
        ' saved are replaced when another record is chosen.
        If Not l.HasErrors Then

            Me.TxtLeaveName.Text = l.Name
            Me.TxtMin.Value = l.MinimumLeave
            Me.TxtMax.Value = l.MaximumLeave
            Me.ChkCf.Checked = l.CarryForward
            Me.TxtMaxCF.Value = l.MaximumCarryForward
            Me.ChkEncash.Checked = l.Encashment
            Me.TxtMaxEncash.Value = l.MaximumEncashment
            Me.ChkHalfDay.Checked = l.Halfday
            Me.TxtAddRate.Value = l.AddRate
        End If
        EmptyFill()
    End Sub

    Private Function SaveData() As Boolean
        ' Reload first brings in the stored values for the chosen ID, and the form's values then
        ' overwrite them. Any property not set below keeps whatever Reload put there.
        Dim l As ILeave = TCModel.CreateClass(GetType(ILeave))
        l.ID = ReadFromComboValue(cmbUnderView)

        l.Reload()
        ' The ID is set again after Reload, so whatever Reload leaves in it, the object saved
        ' carries the list's value.
        l.ID = ReadFromComboValue(cmbUnderView)
        l.Name = Me.TxtLeaveName.Text
        l.MinimumLeave = Me.TxtMin.Value
        l.MaximumLeave = Me.TxtMax.Value
        l.CarryForward = Me.ChkCf.Checked
        ' TxtMaxCF and TxtMaxEncash are written even while they are read-only because ChkCf or
        ' ChkEncash is unticked, so each saves whatever it last showed.
        l.MaximumCarryForward = Me.TxtMaxCF.Value
        l.Halfday = Me.ChkHalfDay.Checked
        l.Encashment = Me.ChkEncash.Checked
        l.MaximumEncashment = Me.TxtMaxEncash.Value
        l.AddRate = Me.TxtAddRate.Value
        l.Save()
        ' On success, FillList reselects the saved ID; then EmptyFill resets blankLeave and
        ' RetrieveData reads the record back from the list's value. On failure, the list and the
        ' typed values are left as they are.
        If Not l.HasErrors Then
            FillList(l.ID)
            EmptyFill()
            RetrieveData()
        End If
        Return Not l.HasErrors
    End Function


    Private Function SaveAsData(ByVal newName As String) As Boolean


    End Function
    Private Sub DeleteData()
        ' Only the list entry's ID identifies the record to delete; nothing else is read from the
        ' form.
        Dim l As ILeave = TCModel.CreateClass(GetType(ILeave))
        l.ID = ReadFromComboValue(cmbUnderView)
        l.Delete()
        ' The list is rebuilt with nothing selected whether or not Delete reported errors. The
        ' handler's guard then keeps RetrieveData from running, and the controls are not reset
        ' here.
        FillList(Nothing)
    End Sub

#End Region

    Private Sub frmLeave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initializing stays raised until the list is filled and set to -1, so the window opens
        ' with no record chosen and nothing loaded.
        Initializing = True
        MyBase.ManageTitle(cmbUnderView.Text, Me)
        FillComboFromView(cmbUnderView, New BOAL.LeaveView(), "LeaveName", "ID")
        cmbUnderView.SelectedIndex = -1
        ' This form uses pnlMasterName in place of the base's txtName.
        MyBase.txtName.Visible = False
        pnlMasterName.Visible = True
        Initializing = False

    End Sub
    Private Sub ChkCf_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCf.CheckStateChanged
        ' TxtMaxCF is editable only while carry forward is ticked. Unticking it keeps its value,
        ' which SaveData still writes.
        If Me.ChkCf.Checked Then
            Me.TxtMaxCF.ReadOnly = False
        Else
            Me.TxtMaxCF.ReadOnly = True
        End If
    End Sub

    Private Sub ChkEncash_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkEncash.CheckStateChanged
        ' TxtMaxEncash follows ChkEncash the same way that TxtMaxCF follows ChkCf.
        If Me.ChkEncash.Checked Then
            Me.TxtMaxEncash.ReadOnly = False
        Else
            Me.TxtMaxEncash.ReadOnly = True
        End If

    End Sub

    Private Sub TxtAddRate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAddRate.Validating
        ' Each text control's Validating passes the control's name and value to ChangeOnFormValue,
        ' and is skipped while Initializing is raised.
        If Me.Initializing = True Then Exit Sub
        ChangeOnFormValue(controlName:=Me.TxtAddRate.Name, newValue:=ReadFromTextBoxValue(Me.TxtAddRate))
    End Sub
    Private Sub TxtLeaveName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtLeaveName.Validating
        If Me.Initializing = True Then Exit Sub
        ChangeOnFormValue(controlName:=Me.TxtLeaveName.Name, newValue:=ReadFromTextBoxValue(Me.TxtLeaveName))
    End Sub
    Private Sub TxtMax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtMax.Validating
        If Me.Initializing = True Then Exit Sub
        ChangeOnFormValue(controlName:=Me.TxtMax.Name, newValue:=ReadFromTextBoxValue(Me.TxtMax))
    End Sub

    Private Sub TxtMaxCF_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtMaxCF.Validating
        If Me.Initializing = True Then Exit Sub
        ChangeOnFormValue(controlName:=Me.TxtMaxCF.Name, newValue:=ReadFromTextBoxValue(Me.TxtMaxCF))
    End Sub

    Private Sub TxtMaxEncash_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtMaxEncash.Validating
        If Me.Initializing = True Then Exit Sub
        ChangeOnFormValue(controlName:=Me.TxtMaxEncash.Name, newValue:=ReadFromTextBoxValue(Me.TxtMaxEncash))
    End Sub

    Private Sub TxtMin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtMin.Validating
        If Me.Initializing = True Then Exit Sub
        ChangeOnFormValue(controlName:=Me.TxtMin.Name, newValue:=ReadFromTextBoxValue(Me.TxtMin))
    End Sub
    Private Sub ChkCf_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ChkCf.Validating
        ' The three check box handlers have no Initializing check, so they report their value
        ' through ReadFromTextBoxValue whenever the box is validated.
        ChangeOnFormValue(controlName:=Me.ChkCf.Name, newValue:=ReadFromTextBoxValue(Me.ChkCf))
    End Sub
    Private Sub ChkEncash_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ChkEncash.Validating
        ChangeOnFormValue(controlName:=Me.ChkEncash.Name, newValue:=ReadFromTextBoxValue(Me.ChkEncash))
    End Sub
    Private Sub ChkHalfDay_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ChkHalfDay.Validating
        ChangeOnFormValue(controlName:=Me.ChkHalfDay.Name, newValue:=ReadFromTextBoxValue(Me.ChkHalfDay))

    End Sub

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' Returns the same LoanLeaveMaster setting as frmLoanMaster.
        Return MultiUserSecurity.LoanLeaveMaster
    End Function
End Class
