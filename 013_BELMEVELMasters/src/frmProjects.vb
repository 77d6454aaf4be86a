Imports System.ComponentModel
Imports WCLcs
Partial Public Class frmProjects
    Inherits MasterBaseNew
    Implements IDataEntry _
                    , IWindowID _
                    , IMultiUserSecurity


    ''' <summary>
    ''' The project being edited. While it is Nothing, InternalSave reports success without saving
    ''' anything.
    ''' </summary>
    Private prj As IProject

    Private Sub SetMaxAndMinOfDateControls()
        Dim stStartDate, stEndDate As String
        Dim stStatus As String
    End Sub
    Private Sub frmProjects_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
    Private Sub frmProjects_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FillParentProjects()
        FillStatus()
        prj = DAL.primeData.CreateProject
        ' Saved projects are picked for altering in the under-view list (the base screen's name strip);
        ' the Under list is the parent project.
        MyBase.txtName.Visible = False
        pnlMasterName.Visible = True
        lblParentProject.Visible = False
        FillProjects()
    End Sub

    Private Sub frmProjects_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    Private Sub ITrackFeatures_FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Private Sub ToggleCreateMode(ByVal bCreate As Boolean)

    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ' The current entry is saved first. If that save returns False because the data is
        ' invalid, the current entry stays loaded and no new project is created. A blank entry that
        ' is not stored (a new screen, a deleted project) has nothing to save.
        If prj Is Nothing OrElse (prj.PrimaryKey = 0 AndAlso txtName.Text.Trim() = "") OrElse InternalSave() = True Then
            Dim oldWID As String = If(prj Is Nothing, Nothing, prj.PrimeWindowID)
            prj = DAL.primeData.CreateProject

            ' The new project is saved by the next save, once its fields are filled in.
            txtName.Text = ""
            txtDescription.Text = ""
            cmbUnder.EditValue = Nothing
            cmbStatus.EditValue = Nothing

            '.....setting value null ...............
            Me.dtStartDate.Value = Nothing
            Me.dtEndDate.Value = Nothing
            Me.dtProjectedDate.Value = Nothing
            ' The parent list is refilled after the save above.
            FillParentProjects()
            FillProjects()
            '.....ends.........
        End If


    End Sub

    Private Sub CancelEntry() Implements IDataEntry.CancelEntry
        DAL.primeData.CancelEntry()
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry

        ' The base screen has asked "Delete this record?" (Alt+D) before this runs.

            ' Delete returns False when the project is referenced in transactions. The entry then
            ' stays loaded and only the message is shown.
            If Not prj.Delete() Then
                MsgBox("The selected item cannot be deleted since it is referenced in various transactions.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, ApplicationAssistance.ApplicationName)
            Else
                txtName.Text = ""
                txtDescription.Text = ""
                CreateNew()
            End If
    End Sub

    Private Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Private Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    ''' <summary>
    ''' Returns True when there is no project or no change, and False only when IsValidData fails.
    ''' Exceptions are rethrown to the caller.
    ''' </summary>
    Private Function InternalSave() As Boolean
        Try
            If prj Is Nothing Then Return True
            UpdateData()
            If prj.HasChanges = False Then
                Return True
            Else
                SetMaxAndMinOfDateControls()
                ' IsValidData checks the project as it stands, before the control values below are
                ' copied into it.
                If prj.IsValidData = False Then
                    ShowRequiredFieldErrorBalloon(txtName)
                    Return False
                End If
                ClearError(txtName)
                prj.Name = txtName.Text
                prj.Description = txtDescription.Text
                prj.UnderId = cmbUnder.EditValue
                prj.EstimatedStartDate = dtStartDate.Value
                prj.EstimatedCompletionDate = dtProjectedDate.Value
                prj.EstimatedEndDate = dtEndDate.Value
                ' The status value is converted with Utils.iMyReal, while UnderId takes the raw
                ' EditValue.
                prj.StatusId = Utils.iMyReal(cmbStatus.EditValue)

                DAL.primeData.SaveProject(prj)
                ' UpdateData runs again after the save and before DoPostSaveWork.
                UpdateData()
                DoPostSaveWork()
                Return True
            End If
        Catch ex As Exception
            Throw
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies the screen's values into the project, each only where it differs, so the project
    ''' counts as changed only when the user changed something.
    ''' </summary>
    Private Sub UpdateData()
        If prj Is Nothing Then Return
        If prj.Name <> txtName.Text Then prj.Name = txtName.Text
        If prj.Description <> txtDescription.Text Then prj.Description = txtDescription.Text
        If prj.UnderId <> Utils.iMyReal(cmbUnder.EditValue) Then prj.UnderId = Utils.iMyReal(cmbUnder.EditValue)
        If prj.StatusId <> Utils.iMyReal(cmbStatus.EditValue) Then prj.StatusId = Utils.iMyReal(cmbStatus.EditValue)
        If prj.EstimatedStartDate <> dtStartDate.Value Then prj.EstimatedStartDate = dtStartDate.Value
        If prj.EstimatedCompletionDate <> dtProjectedDate.Value Then prj.EstimatedCompletionDate = dtProjectedDate.Value
        If prj.EstimatedEndDate <> dtEndDate.Value Then prj.EstimatedEndDate = dtEndDate.Value
    End Sub

    ''' <summary>After a save: records the saved project's key and refills the parent list.</summary>
    Private Sub DoPostSaveWork()
        LastSavedRecordID = prj.PrimaryKey
        FillParentProjects()
        FillProjects(prj.PrimaryKey)
    End Sub

    Private Function InternalSaveAs(ByVal newName As String) As Boolean


    End Function

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return InternalSave()
    End Function
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return InternalSaveAs(GetNewName())
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Private Sub cmbUnder_SelectedValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    ''' <summary>A project picked in the under-view list is shown for altering.</summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        Dim picked As IProject = DAL.primeData.GetProject(CInt(cmbUnderView.SelectedValue))
        If picked Is Nothing Then Return
        prj = picked
        txtName.Text = prj.Name
        txtDescription.Text = prj.Description
        cmbUnder.EditValue = If(prj.UnderId > 0, CObj(prj.UnderId), Nothing)
        cmbStatus.EditValue = If(prj.StatusId > 0, CObj(prj.StatusId), Nothing)
        dtStartDate.Value = prj.EstimatedStartDate
        dtProjectedDate.Value = prj.EstimatedCompletionDate
        dtEndDate.Value = prj.EstimatedEndDate
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

    Private Sub cmbUnder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUnder.KeyDown

    End Sub
    Private Sub cmbStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim stStatus As String
        If IsNothing(cmbStatus.EditValue) Then

            stStatus = "completed"
        Else
            stStatus = cmbStatus.GetDescription(cmbStatus.View.FocusedRowHandle)
        End If
        SetMaxAndMinOfDateControls()

    End Sub

    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        ' Nothing is saved when the base master save was cancelled. InternalSave's result is
        ' ignored here, so invalid data is not reported back.
        If (e.Cancel) Then Return
        InternalSave()
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.Project
    End Function

    Private Sub txtName_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating

    End Sub

    Private Sub txtDescription_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbUnder_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbUnder.Validating

    End Sub

    Private Sub cmbStatus_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub dtStartDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub dtEndDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub dtProjectedDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        SetMaxAndMinOfDateControls()
    End Sub

    ''' <summary>Lists the saved projects in the Under list, keeping its choice (or choosing ID).</summary>
    Private Sub FillParentProjects(Optional ByVal ID As Integer = -1)
        Dim keep As Object = cmbUnder.EditValue
        cmbUnder.Fill(ConWin.GetDataTable("SELECT ID, Name FROM Project ORDER BY Name"), "Name", "")
        cmbUnder.EditValue = If(ID > 0, ID, If(Utils.iMyReal(keep) > 0, keep, Nothing))
    End Sub

    ''' <summary>Lists the saved projects in the under-view list, with ID (if any) chosen.</summary>
    Private Sub FillProjects(Optional ByVal ID As Integer = -1)
        mLoadingData = True
        FillUnderViewCombo("SELECT ID, Name FROM Project ORDER BY Name", "Name", "ID")
        If ID > 0 Then cmbUnderView.SelectedValue = ID Else cmbUnderView.SelectedIndex = -1
        mLoadingData = False
    End Sub

    ''' <summary>Lists the project statuses in the Status list.</summary>
    Private Sub FillStatus()
        cmbStatus.Fill(DAL.primeData.GetAllProjectStatusDS().Tables(0), "Status", "")
    End Sub

    Protected Overrides Sub RefreshChild()
        ' The base refresh runs before the parent and status lists are refilled.
        MyBase.RefreshChild()
        FillParentProjects()
        FillStatus()
    End Sub


    Protected Overrides Sub ShowSearchMaster()
    End Sub

    ''' <summary>Adds a user-defined field (asked for by its caption) to the projects.</summary>
    Protected Overrides Sub UDFCreation()
        UDFCreation("Project")
    End Sub

    ''' <summary>Asks for the value of each user-defined field of the project on screen and stores it.</summary>
    Protected Overrides Sub UDFEntry()
        If prj IsNot Nothing Then UDFEntry("Project", prj.PrimaryKey)
    End Sub
End Class
