' Edits one excise duty type record held in etod, an IExciseTypeOfDuty that Load creates and
' CreateNew creates again. Save and SaveAs copy the name, the description and the report and
' invoice check boxes into etod, call its Save, and keep the returned Code in Id. DeleteEntry
' later deletes by that Id. Save rejects a blank name or description first, while SaveAs writes
' the fields as they stand. Load and both save paths restore the default cursor in each branch of
' their Try blocks before any message box appears.
Imports System.ComponentModel
Imports BELMEVEL.BizLogic
''' <summary>
''' Entry form for an excise duty type: a name, a description and two display flags, saved through
''' ExciseTypeOfDuty.
''' </summary>
Public Class frmExciseTypeOfDuty
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity

    ''' <summary>
    ''' Shared by every save and delete path. Each of them creates it again if Load failed and left
    ''' it Nothing.
    ''' </summary>
    Dim etod As IExciseTypeOfDuty

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub FillUnderView()

    End Sub

    Private Sub FillcmbUnderView(Optional ByVal ID As Integer = -1)

    End Sub

    ''' <summary>
    ''' If creating the business object throws, the cursor is restored and ERR_LOAD is shown. The
    ''' form stays open with etod Nothing.
    ''' </summary>
    Private Sub frmExciseTypeOfDuty_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Try
            etod = New ExciseTypeOfDuty
            Cursor = Cursors.Default
        Catch
            Cursor = Cursors.Default
            MsgBox(ErrorHandler.CleanString(ERR_LOAD))
        End Try
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If mLoadingData = True Then Exit Sub 'DO NOT UNDER ANY CIRCUMSTANCES REMOVE THIS CONDITIONAL LINE OF CODE
        Try
        Catch
            'NOP
        End Try
    End Sub

#Region "IDataEntry Implementation"

    Private Sub IDataEntry_FeaturesChanged() Implements IDataEntry.FeaturesChanged
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clears the inputs only. Unlike CreateNew, it keeps Id and etod, so a Save after Cancel goes
    ''' through the same object.
    ''' </summary>
    Private Sub IDataEntry_CancelEntry() Implements IDataEntry.CancelEntry
        txtExciseTypeOfDuty.Text = ""
        txtDescription.Text = ""
        chkShowInReport.Checked = False
        chkShowInInvoice.Checked = False
    End Sub

    Private Sub IDataEntry_PrintDirect() Implements IDataEntry.PrintDirect
        MsgBox("Functionality has not been Specified", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Me.Text)
    End Sub

    Private Sub IDataEntry_PrintPreview() Implements IDataEntry.PrintPreview
        MsgBox("Functionality has not been Specified", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Me.Text)
    End Sub

    ''' <summary>
    ''' Blanking Id makes DeleteEntry return at once until the next Save sets it. A fresh
    ''' ExciseTypeOfDuty keeps the next Save from going through the object of the record shown
    ''' before.
    ''' </summary>
    Public Overloads Sub CreateNew() Implements IDataEntry.CreateNew
        txtExciseTypeOfDuty.Text = ""
        txtDescription.Text = ""
        chkShowInReport.Checked = False
        chkShowInInvoice.Checked = False
        txtExciseTypeOfDuty.Focus()
        Me.Id = ""
        etod = New ExciseTypeOfDuty
    End Sub

    Private Function InternalSave() As Boolean
        Cursor = Cursors.WaitCursor
        Try
            ' The text is trimmed first, so a value of only spaces counts as blank: "  " trims to
            ' "", Len gives 0, and the save stops here. Both checks throw the same UI_REQUIREDTYPE
            ' message.
            If Len(Trim(txtExciseTypeOfDuty.Text)) = 0 Then
                Throw New ApplicationException(ErrorHandler.CleanString(UI_REQUIREDTYPE))
            End If
            If Len(Trim(txtDescription.Text)) = 0 Then
                Throw New ApplicationException(ErrorHandler.CleanString(UI_REQUIREDTYPE))
            End If
            If etod Is Nothing Then
                etod = New ExciseTypeOfDuty
            End If
            With etod
                .Name = txtExciseTypeOfDuty.Text
                .Description = txtDescription.Text
                .ShowInReport = chkShowInReport.Checked
                .ShowInInvoice = chkShowInInvoice.Checked
                ' Id is taken from Code only after Save returns. If Save throws, Id keeps its old
                ' value and the general Catch shows ERR_SAVE.
                .Save()
                Me.Id = .Code
                txtExciseTypeOfDuty.Focus()
            End With
            Cursor = Cursors.Default
        Catch exc As ApplicationException
            Cursor = Cursors.Default
            MsgBox(exc.Message)
            Return False
        Catch
            Cursor = Cursors.Default
            MsgBox(ErrorHandler.CleanString(ERR_SAVE))
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Makes the same field copy as InternalSave but with no blank checks. The name passed in
    ''' becomes AliasName, and Save is called with True.
    ''' </summary>
    Private Function InternalSaveAs(ByVal newName As String) As Boolean
        Cursor = Cursors.WaitCursor
        Try
            If etod Is Nothing Then
                etod = New ExciseTypeOfDuty
            End If
            With etod
                .Name = txtExciseTypeOfDuty.Text
                .Description = txtDescription.Text
                .ShowInReport = chkShowInReport.Checked
                .ShowInInvoice = chkShowInInvoice.Checked
                .AliasName = newName
                .Save(True)
                Me.Id = .Code
                txtExciseTypeOfDuty.Focus()
            End With
            Cursor = Cursors.Default
        Catch exc As ApplicationException
            Cursor = Cursors.Default
            MsgBox(exc.Message)
            Return False
        Catch
            Cursor = Cursors.Default
            MsgBox(ErrorHandler.CleanString(ERR_SAVE))
            Return False
        End Try
        Return True
    End Function

    Public Overloads Function Save() As Boolean Implements IDataEntry.Save
        Return InternalSave()
    End Function

    Public Overloads Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        ' SaveAs always passes an empty new name.
        Return InternalSaveAs("")
    End Function

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
        Exit Sub
    End Sub

    Public Overloads Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' An Id of "" (after CreateNew) or "-1" means no saved record, so nothing is asked or
        ' deleted. Any other Id is converted with CInt below. If that conversion or DeleteByID
        ' throws, UI_CANT_DEL is shown.
        If CStr(Me.Id) = "" OrElse CStr(Me.Id) = "-1" Then Exit Sub
        Dim answer As MsgBoxResult = MsgBox("Do you want to Delete " & txtExciseTypeOfDuty.Text & "?", MsgBoxStyle.YesNo)
        If answer = MsgBoxResult.Yes Then
            Try
                If etod Is Nothing Then
                    etod = New ExciseTypeOfDuty
                End If
                With etod
                    .DeleteByID(CInt(Me.Id))
                End With
            Catch
                MsgBox(ErrorHandler.CleanString(UI_CANT_DEL))
            End Try
        End If
    End Sub
#End Region

#Region " IWindowID "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Me.Name
    End Function

#End Region

#Region " IMultiUserSecurity "
    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.EssentialMaster
    End Function

#End Region

#Region "Validating Codings"
    Private Sub txtExciseTypeOfDuty_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExciseTypeOfDuty.Validating
    End Sub

    Private Sub txtDescription_Validating(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles txtDescription.Validating
    End Sub

#End Region

    Protected Overrides Sub ShowSearchMaster()
    End Sub

#Region "CheckBox Validating"

    Private Sub chkShowInReport_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkShowInReport.Validating
    End Sub

    Private Sub chkShowInInvoice_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkShowInInvoice.Validating
    End Sub

#End Region

End Class
