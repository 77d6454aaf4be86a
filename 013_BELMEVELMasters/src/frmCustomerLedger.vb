Imports BELMEVEL.UI
Imports BELMEVEL.Core
Imports System.ComponentModel
Imports UtilityLibrary
Partial Public Class frmCustomerLedger
    Inherits MasterBaseNew
    Implements IWindowID
    Implements IDataEntry
    Implements IMultiUserSecurity

#Region "IWindowID Implementations"

    ''' <summary>
    ''' Always returns Nothing, so this form supplies no window ID of its own to callers of
    ''' IWindowID.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

#End Region
#Region "Multi User Security Implementations"

    ''' <summary>
    ''' Always reports the Ledger security ID, so access checks made through IMultiUserSecurity
    ''' treat this screen as a ledger screen.
    ''' </summary>
    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements Common.IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.Ledger
    End Function

#End Region

    Dim Address As ILedgerAddressDetail
    Dim ledger As ILedger
    Private Sub frmAddress_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#Region "Methods which override event of parent class"

    ''' <summary>
    ''' This override does not call MyBase, so the parent class's handling of this event never runs
    ''' for this form.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub


#End Region

#Region "IDataEntry Implementations"

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    ''' <summary>
    ''' Returns False on every call, so any caller that reads the result as success always sees the
    ''' save as not done.
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        Return False
    End Function
    ''' <summary>
    ''' Like Save, this returns False on every call.
    ''' </summary>
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub


    Public Sub FeaturesChanged() Implements Common.IDataEntry.FeaturesChanged

    End Sub


#End Region

#Region "Control Events"

    ''' <summary>
    ''' Returns False on every call.
    ''' </summary>
    Private Function InternalSave() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns False on every call, whatever name is passed.
    ''' </summary>
    Private Function InternalSaveAs(ByVal newName As String) As Boolean
        Return False
    End Function

    Private Sub ConfigureDateControls()

    End Sub
    Private Sub formatAddress()

    End Sub


    Private Sub ToggleCreateMode(ByVal bCreate As Boolean)

    End Sub

#End Region

#Region "Fill ComboBox"


    Private Sub FillStateCombo()
    End Sub

    Private Sub FillUnderViewCombo()
    End Sub

    Private Sub FillGroups()
    End Sub

#End Region

    Private Sub txtContactPerson_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtCompanyName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtCity_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cboState_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtPinCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtCountry_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtBusinessPhone_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtFax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtEMail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub meAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtBusinessPhone2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtMobile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub dtAnniversary_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub dtBirthday_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtHomePhone_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtHomePhone2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cboUnder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cboUnder_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cboUnder_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>
    ''' This override does not call MyBase, so the parent's after-save step is replaced for this
    ''' form rather than extended.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub

    ''' <summary>
    ''' This override does not call MyBase, so the parent's search screen is not shown from this
    ''' form.
    ''' </summary>
    Protected Overrides Sub ShowSearchMaster()

    End Sub
End Class
