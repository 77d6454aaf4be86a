' Edits a single LC master record. Loading the form creates a view object and calls CreateNew,
' which gets a fresh ILCMaster from that view, resets ViewLCMaster's ID and date, and clears the
' name and the four checkboxes. Ticking any checkbox opens a modal detail form that receives the
' same sLCMaster object, so its edits and the main save act on one instance. Save runs
' InternalSave, which requires a non-blank name, copies the name and checkbox states into
' sLCMaster, saves it, and records the resulting primary key. CreateNew needs the view, which
' exists only once Load has run.
#Region "Imports"

Imports BELMEVEL.Interfaces
Imports BELMEVEL.Masters.Messages
Imports BELMEVEL.Common.Validations
Imports BELMEVEL.Common.GlobalMessages
Imports BELMEVEL.Common
Imports BELMEVEL.Global
Imports System.Windows.Forms
Imports TP.PanelMISAPI
Imports System.ComponentModel
#End Region

Partial Public Class frmLCMaster
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity

#Region "Constants"

    ''' <summary>
    ''' The members take the values 0 (CostCategory) through 10 (IsInActive) in declaration
    ''' order, so inserting or reordering a member shifts the value of every member after it.
    ''' </summary>
    Private Enum ERow
        CostCategory
        Name
        [Alias]
        Under
        UnderParentLabel
        Revenue
        JobNames
        UsedForJobCosting
        Address
        OpeningBalance
        IsInActive
    End Enum

#End Region

#Region "Declarations"
    ''' <summary>
    ''' The record being edited. Each CreateNew call replaces it, and DeleteEntry, InternalSave and
    ''' every detail dialog all use whatever instance it holds at that moment.
    ''' </summary>
    Dim sLCMaster As ILCMaster
    ''' <summary>
    ''' Assigned only in the Load handler. CreateNew dereferences it, so CreateNew called before
    ''' Load would raise a null reference error.
    ''' </summary>
    Dim view As ILCMasterView
    Private IsClick As Boolean
#End Region

#Region " Constructor "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Load form"

    Private Sub frmLCMaster_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        ' Must come before CreateNew, because CreateNew calls view.CreateLCMaster to get the
        ' record object.
        view = New LCMasterView()
        CreateNew()
    End Sub

    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

    End Sub

    Private Sub ToggleCreateMode(ByVal bCreate As Boolean)

    End Sub

    ''' <summary>
    ''' Starts a new record. ViewLCMaster.ID stays 0 until InternalSave copies a saved primary key
    ''' into it.
    ''' </summary>
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        sLCMaster = view.CreateLCMaster()
        ViewLCMaster.ID = 0
        ViewLCMaster.dtLCDt = Nothing
        txtName.Text = ""
        chkIndentInformation.Checked = False
        chkTransactionDetails.Checked = False
        chkMaterialReceivingDetails.Checked = False
        chkCostingDetails.Checked = False
        ModeCA = eSaveModeType.Create
    End Sub
    Private Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub
    ''' <summary>
    ''' Acts on whatever record sLCMaster currently holds, and leaves the form fields as they are.
    ''' Any exception is shown as a message and swallowed, so the caller gets no failure result.
    ''' </summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        Try
            sLCMaster.Delete()
        Catch ex As Exception
            ShowErrorMessage(ex.Message)
        End Try
    End Sub
    Private Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub
    Private Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub
    ''' <summary>
    ''' Returns False in two cases: the name is blank, or an assignment or Save throws. It returns
    ''' True only after the save and the key copy both succeed. For example, a name of three spaces
    ''' trims to "", so the balloon shows, False is returned, and nothing is written to sLCMaster.
    ''' </summary>
    Private Function InternalSave() As Boolean
        If Trim(txtName.Text) = "" Then
            ShowRequiredFieldErrorBalloon(txtName)
            Return False
        End If
        ' Reached only once the name passes, so any error indication left on txtName by an earlier
        ' blank-name attempt is cleared before saving.
        ClearError(txtName)
        Try
            ' The untrimmed text is stored, so " ABC " is saved with its spaces; only the blank
            ' check uses Trim.
            sLCMaster.LCName = txtName.Text
            sLCMaster.MaintainIndentInformation = chkIndentInformation.Checked
            sLCMaster.MaintainLCTransactionDetails = chkTransactionDetails.Checked
            sLCMaster.MaintainMaterialReceivingDetails = chkMaterialReceivingDetails.Checked
            sLCMaster.MaintainCostingDetails = chkCostingDetails.Checked
            sLCMaster.Save()
            ' Read after Save so the new key is available. If Save throws, ViewLCMaster.ID and
            ' LastSavedRecordID keep their previous values.
            ViewLCMaster.ID = sLCMaster.PrimaryKey
            LastSavedRecordID = ViewLCMaster.ID
        Catch ex As Exception
            ShowErrorMessage(ex.Message)
            Return False
        End Try
        Return True
    End Function
    Private Function InternalSaveAs(ByVal newName As String) As Boolean

    End Function
    ''' <summary>
    ''' Validation and error display both happen inside InternalSave, so this method only passes its
    ''' result on.
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        Return InternalSave()
    End Function
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function
    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

#End Region

#Region "Fill Combos"

    Private Sub FillCombos()
    End Sub
#End Region

#Region " Validation "

    Private Function ValidateTextBox(ByVal value As String, ByVal mType As String) As Boolean

    End Function

    Private Sub cmbUnder_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs)

    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs)

    End Sub


    Private Sub cmbUnder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub cmbUnder_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

#End Region

#Region "After master save event"

    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        ' The base class's after-save handling runs before anything added below it in this
        ' override, and dropping this call skips that handling.
        MyBase.AfterMasterSave2(e)
    End Sub
#End Region

#Region "Refresh Child in listview"
    Protected Overrides Sub RefreshChild()

    End Sub

#End Region

#Region "ADVANCE SEARCH"

    Protected Overrides Sub ShowSearchMaster()

    End Sub

#End Region

#Region "Search Master & Advance Search"
    Public Function GetWindowID() As String Implements Interfaces.IWindowID.GetWindowID

    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID

    End Function

#End Region

#Region "Controls Events"

#Region "chkCostingDetails"

    ''' <summary>
    ''' A WinForms CheckBox has already toggled Checked when Click fires, so the dialog opens only
    ''' when the box becomes ticked. Unticking just clears the flag that InternalSave copies.
    ''' </summary>
    Private Sub chkCostingDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCostingDetails.Click
        If chkCostingDetails.Checked Then ShowCostingDetailsForm()
    End Sub

    Private Sub chkCostingDetails_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkCostingDetails_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub chkCostingDetails_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region "chkIndentInformation"

    ''' <summary>
    ''' Same rule as the costing checkbox: only a tick opens the indent dialog.
    ''' </summary>
    Private Sub chkIndentInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIndentInformation.Click
        If chkIndentInformation.Checked Then ShowIndentInformationForm()
    End Sub
    Private Sub chkIndentInformation_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkIndentInformation_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub chkIndentInformation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region "chkMaterialReceivingDetails"

    ''' <summary>
    ''' Only a tick opens the material receiving dialog. Unticking changes only the flag saved
    ''' later.
    ''' </summary>
    Private Sub chkMaterialReceivingDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaterialReceivingDetails.Click
        If chkMaterialReceivingDetails.Checked Then ShowMaterialReceivingDetailsForm()
    End Sub
    Private Sub chkMaterialReceivingDetails_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub chkMaterialReceivingDetails_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub chkMaterialReceivingDetails_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region "chkTransactionDetails"

    ''' <summary>
    ''' Only a tick opens the transaction dialog. Unticking changes only the flag saved later.
    ''' </summary>
    Private Sub chkTransactionDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTransactionDetails.Click
        If chkTransactionDetails.Checked Then ShowTransactionDetailsForm()
    End Sub
    Private Sub chkTransactionDetails_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkTransactionDetails_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub chkTransactionDetails_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

#End Region

#Region "txtName"

    Private Sub txtName_Validating(ByVal eventSender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region "grdAlias"

    ''' <summary>
    ''' This handler is attached through its Handles clause, which works only because grdAlias
    ''' is declared WithEvents in the designer part of this class.
    ''' </summary>
    Private Sub grdAlias_CheckForDuplicates(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal value As String) Handles grdAlias.CheckForDuplicates

    End Sub

    ''' <summary>
    ''' Like the duplicate check above, this handler depends on grdAlias staying declared
    ''' WithEvents.
    ''' </summary>
    Private Sub grdAlias_MapValueToObject(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String) Handles grdAlias.MapValueToObject
    End Sub

#End Region

#End Region

#Region "Show more information"

#Region "Costing Details"

    ''' <summary>
    ''' Passes the live sLCMaster, so changes made in the dialog land on the object InternalSave
    ''' later saves. Unlike the material receiving and indent forms, GetData is not called after it
    ''' closes.
    ''' </summary>
    Private Sub ShowCostingDetailsForm()
        Dim frm As New frmLCCostingDetails
        frm.LC = sLCMaster
        frm.ShowDialog(Me)
    End Sub

#End Region

#Region "Material Receiving Details"

    ''' <summary>
    ''' GetData runs after ShowDialog returns, whatever the dialog result, with the dialog still
    ''' referencing sLCMaster.
    ''' </summary>
    Private Sub ShowMaterialReceivingDetailsForm()
        Dim frm As New frmLCMaterialReceivingDetails
        frm.LC = sLCMaster
        frm.ShowDialog(Me)
        frm.GetData()
    End Sub

#End Region

#Region "Transaction Details"

    ''' <summary>
    ''' Shares sLCMaster with the dialog and, like the costing form, does not call GetData after the
    ''' dialog closes.
    ''' </summary>
    Private Sub ShowTransactionDetailsForm()
        Dim frm As New frmLCTransactionDetails
        frm.LC = sLCMaster
        frm.ShowDialog(Me)
    End Sub

#End Region

#Region "Indent Information"

    ''' <summary>
    ''' As with material receiving, GetData is called once the modal dialog closes, whatever the
    ''' dialog result.
    ''' </summary>
    Private Sub ShowIndentInformationForm()
        Dim frm As New frmLCIndentInformation
        frm.LC = sLCMaster
        frm.ShowDialog(Me)
        frm.GetData()
    End Sub

#End Region

#End Region

#Region "Fill ComboBox"
    ''' <summary>
    ''' A call that omits both arguments passes -1 for UID and an empty string for ChildID.
    ''' </summary>
    Private Sub FillComboWithData(Optional ByVal UID As Integer = -1, Optional ByVal ChildID As String = "")
    End Sub
#End Region

End Class
