' Edits one manufacturer record through the manufacturer field. CreateNew clears the two text
' boxes and starts a fresh object. Save and SaveAs copy the boxes into it, call its Save and keep
' the returned Code as Id, and DeleteEntry deletes by that Id after a Yes/No prompt. Only Save
' checks for blank input. Print and preview show a notice instead of printing, and the window and
' security IDs come from the form's Name and the EssentialMaster group.
Imports System.ComponentModel
Imports BELMEVEL.BizLogic
''' <summary>
''' Entry form for a manufacturer: a name and a description, saved through Manufacturer.
''' </summary>
Public Class frmManufacturer
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity

    ''' <summary>
    ''' Created on Load and by CreateNew. Save, SaveAs and DeleteEntry create it again if it is still Nothing.
    ''' </summary>
    Dim manufacturer As IManufacturer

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
    ''' If creating the object throws, the cursor is reset and ERR_LOAD is shown, and the form stays
    ''' open.
    ''' </summary>
    Private Sub frmManufacturer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Try
            manufacturer = New Manufacturer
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


    Private Sub ITrackFeatures_FeaturesChanged() Implements IDataEntry.FeaturesChanged
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clears the boxes only. Id and manufacturer stay, so a following Save writes through the same
    ''' object.
    ''' </summary>
    Private Sub CancelEntry() Implements IDataEntry.CancelEntry
        txtManufacturer.Text = ""
        txtDescription.Text = ""
    End Sub

    Private Sub PrintDirect() Implements IDataEntry.PrintDirect
        MsgBox("Functionality has not been Specified", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Me.Text)
    End Sub

    Private Sub PrintPreview() Implements IDataEntry.PrintPreview
        MsgBox("Functionality has not been Specified", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Me.Text)
    End Sub

    ''' <summary>
    ''' An empty Id makes DeleteEntry return at once until a Save assigns the new Code.
    ''' </summary>
    Public Overloads Sub CreateNew() Implements IDataEntry.CreateNew
        txtManufacturer.Text = ""
        txtDescription.Text = ""
        txtManufacturer.Focus()
        Me.Id = ""
        manufacturer = New Manufacturer
    End Sub

    Private Function InternalSave() As Boolean
        Cursor = Cursors.WaitCursor
        Try
            ' Whitespace counts as blank: "   " trims to "" and Len is 0. The ApplicationException
            ' carrying UI_REQUIREDTYPE then goes to the first Catch, which shows that text and
            ' returns False with nothing saved.
            If Len(Trim(txtManufacturer.Text)) = 0 Then
                Throw New ApplicationException(ErrorHandler.CleanString(UI_REQUIREDTYPE))
            End If
            If Len(Trim(txtDescription.Text)) = 0 Then
                Throw New ApplicationException(ErrorHandler.CleanString(UI_REQUIREDTYPE))
            End If
            If manufacturer Is Nothing Then
                manufacturer = New Manufacturer
            End If
            With manufacturer
                .Name = txtManufacturer.Text
                .Description = txtDescription.Text
                .Save()
                ' Id is set only after Save returns. An exception from Save skips this step, and
                ' any exception that is not an ApplicationException shows ERR_SAVE.
                Me.Id = .Code
                txtManufacturer.Focus()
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
    ''' Saves the fields as typed, with no blank checks, using Save and newName as AliasName.
    ''' </summary>
    Private Function InternalSaveAs(ByVal newName As String) As Boolean
        Cursor = Cursors.WaitCursor
        Try
            If manufacturer Is Nothing Then
                manufacturer = New Manufacturer
            End If
            With manufacturer
                .Name = txtManufacturer.Text
                .Description = txtDescription.Text
                .AliasName = newName
                .Save()
                Me.Id = .Code
                txtManufacturer.Focus()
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
        ' SaveAs always passes an empty new name, so AliasName is set to an empty string.
        Return InternalSaveAs("")
    End Function

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
        Exit Sub
    End Sub

    Public Overloads Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' An Id of "" or "-1" means nothing is saved, so no prompt appears. Otherwise CInt
        ' converts Id, and a non-numeric Id or a failing DeleteByID lands in the Catch and shows
        ' UI_CANT_DEL.
        If CStr(Me.Id) = "" OrElse CStr(Me.Id) = "-1" Then Exit Sub
        ' The prompt shows the name box's current text. If the user answers No, nothing else
        ' happens.
        Dim answer As MsgBoxResult = MsgBox("Do you want to Delete " & txtManufacturer.Text & "?", MsgBoxStyle.YesNo)
        If answer = MsgBoxResult.Yes Then
            Try
                If manufacturer Is Nothing Then
                    manufacturer = New Manufacturer
                End If
                With manufacturer
                    .DeleteByID(CInt(Me.Id))
                End With
            Catch
                MsgBox(ErrorHandler.CleanString(UI_CANT_DEL))
            End Try
        End If
    End Sub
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
    Private Sub txtManufacturer_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtManufacturer.Validating
    End Sub

    Private Sub txtDescription_Validating(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles txtDescription.Validating
    End Sub

#End Region

    Protected Overrides Sub ShowSearchMaster()
    End Sub


End Class
