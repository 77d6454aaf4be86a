' Edits one brand record through the name and description text boxes, storing them in an IBrand
' object held in the brand field. The field is created on Load and replaced on CreateNew. Save
' rejects a blank name, copies both boxes into the object, saves it and takes its primary key as
' the form Id. SaveAs first asks for a new name and saves under it. DeleteEntry works on whatever
' object the field holds at that moment.
#Region " Imports "

Imports BalloonCS
Imports Nav.CommonBase
Imports TPPIAPI

#End Region


Partial Public Class frmBrand
    Inherits BELMEVEL.MasterBaseNew
    Implements IDataEntry, IWindowID, IMultiUserSecurity

    ''' <summary>
    ''' The record bound to the form. It is Nothing until Load runs, so both save paths create one
    ''' if it is still missing.
    ''' </summary>
    Private brand As IBrand

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Grid FillCombo"
    Private Sub FillUnderView()

    End Sub
    Private Sub FillcmbUnderView(Optional ByVal ID As Integer = -1)

    End Sub
#End Region

#Region "Form Load Methods"
    Private Sub frmBrand_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        brand = New Brand
    End Sub
#End Region

#Region "Master Events Control"

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

#End Region

#Region " ITrackFeatures Implementations "
    ''' <summary>
    ''' ITrackFeatures is not listed on this class, so it must reach the class through IDataEntry or
    ''' the base form. Renaming that interface member breaks this Implements clause.
    ''' </summary>
    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

    End Sub

#End Region

    ''' <summary>
    ''' Only the text boxes are cleared. The brand object and Id are kept, so a later Save writes to
    ''' the same object.
    ''' </summary>
    Private Sub IDataEntry_CancelEntry() Implements IDataEntry.CancelEntry
        txtBrand.Text = ""
        txtDescription.Text = ""
    End Sub

    Private Sub IDataEntry_PrintDirect() Implements IDataEntry.PrintDirect

    End Sub
    Private Sub IDataEntry_PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

#Region "DataEntry Save/Create/Delete/Synchronize"

    ''' <summary>
    ''' Swapping in a fresh Brand and clearing Id means the next Save starts from a new object, not
    ''' the one last saved.
    ''' </summary>
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        txtBrand.Text = ""
        txtDescription.Text = ""
        txtBrand.Focus()
        brand = New Brand
        Me.Id = ""
    End Sub


#Region "Master Save/SaveAS"

    Private Function InternalSave() As Boolean
        Try
            ' Trim makes whitespace-only names count as blank. For example, "   " trims to length
            ' 0, so the balloon shows and False is returned before anything is saved.
            If Len(Trim(txtBrand.Text)) = 0 Then ShowRequiredFieldErrorBalloon(txtBrand) : Return False
            ClearError(txtBrand)
            If brand Is Nothing Then brand = New Brand
            brand.Name = txtBrand.Text
            brand.Description = txtDescription.Text
            brand.Save()
            ' Both Id and LastSavedRecordID take the key that brand.Save produced.
            Me.Id = brand.PrimaryKey
            LastSavedRecordID = brand.PrimaryKey
        Catch exc As ApplicationException
            MsgBox(exc.Message)
            Return False
        Catch
            MsgBox(ErrorHandler.CleanString(ERR_SAVE))
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' The name is not read from txtBrand here. It comes from newName, and the box is refreshed
    ''' from brand.Name afterwards. LastSavedRecordID is left unchanged.
    ''' </summary>
    Private Function InternalSaveAs(ByVal newName As String) As Boolean
        Try
            If brand Is Nothing Then brand = New Brand
            brand.Description = txtDescription.Text
            brand.SaveAs(newName)
            Me.Id = brand.PrimaryKey
            txtBrand.Text = brand.Name
        Catch
            MsgBox(ErrorHandler.CleanString(ERR_SAVE))
            Return False
        End Try
        Return True
    End Function

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return InternalSave()
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Dim newName As String = GetNewName()
        ' An empty name from GetNewName counts as a cancel and returns False without saving.
        If newName = "" Then Return False
        Return InternalSaveAs(newName)
    End Function

#End Region


    Private Sub IDataEntry_SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' OrElse skips reading PrimaryKey when brand is Nothing, and a key of 0 exits without a
        ' message.
        If brand Is Nothing OrElse brand.PrimaryKey = 0 Then Exit Sub
        Try
            brand.Delete()
        Catch
            MsgBox(ErrorHandler.CleanString(UI_CANT_DEL))
        End Try
    End Sub

#End Region

#Region "WindowID"

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' This returns Nothing, so callers of GetWindowID must accept a null ID for this screen.
        Return Nothing
    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' This always returns the Brand key, so every instance of this screen shares one
        ' multi-user security entry.
        Return MultiUserSecurity.Brand
    End Function
#End Region

    ''' <summary>
    ''' With no Handles clause, this runs only when attached with AddHandler, unlike
    ''' txtDescription_Validating below.
    ''' </summary>
    Private Sub txtBrand_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtDescription_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDescription.Validating

    End Sub

    Protected Overrides Sub ShowSearchMaster()

    End Sub

End Class
