' Edits customers, each kept as a LEDGER row plus an address row in LedgerAddressDetail, on a form
' built on MasterBaseNew. On load it binds the group list and the list of existing customers, then
' clears the fields for a new entry. Picking a customer in cmbUnderView loads its name, group and
' address into the boxes and switches to alter mode. Save inserts or updates the LEDGER row,
' replaces its address row and refreshes the pick list. Me.ID is the shared state: 0 means a new
' customer, and any other value is the LEDGER ID being altered.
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

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

#End Region
#Region "Multi User Security Implementations"

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements Common.IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.Ledger
    End Function

#End Region

    Dim Address As ILedgerAddressDetail
    Dim ledger As ILedger
    ''' <summary>The customer's address fields: a box txtX (or meAddress, cboState) fills column X of its address (LedgerAddressDetail).</summary>
    Private ReadOnly Property AddressFields As Control()
        Get
            ' Paired by position with AddressColumns, so both arrays must keep the same length and
            ' order; the load loop and the INSERT in InternalSave index them together.
            Return New Control() {txtCompanyName, txtContactPerson, meAddress, txtCity, cboState, txtPinCode, txtCountry, txtBusinessPhone, txtBusinessPhone2, txtMobile, txtFax, txtEMail, txtHomePhone, txtHomePhone2}
        End Get
    End Property

    ''' <summary>The LedgerAddressDetail column each address field fills.</summary>
    Private Shared ReadOnly AddressColumns As String() = {"Company", "ContactPerson", "Address", "City", "State", "PinCode", "Country", "BusinessPhone", "BusinessPhoneOptional", "MobileNo", "Fax", "EMail", "HomePhone", "HomePhone2"}

    Private Sub frmCustomerLedger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The group list is bound first, so the cleared selection set by CreateNew applies to the
        ' loaded groups.
        FillGroups()
        FillUnderViewCombo()
        CreateNew()
    End Sub
#Region "Methods which override event of parent class"

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' mLoadingData is raised while FillUnderViewCombo rebinds or reselects the list, so those
        ' changes do not reload the record; a non-numeric SelectedValue, such as a bound row
        ' object during binding, is also ignored.
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        ' A customer picked in the list is shown for altering.
        Dim db As New DBMisc
        Dim id As Integer = CInt(cmbUnderView.SelectedValue)
        ' Relies on the selected ID having a LEDGER row, since row 0 is read directly.
        Dim ledgerRow As DataRow = db.GetDataTableSQL("SELECT Name, ParentID FROM LEDGER WHERE ID = @p0", id).Rows(0)
        ' CreateNew resets Me.ID to 0, so it must run before the ID is assigned here.
        CreateNew()
        Me.ID = id
        txtName.Text = Convert.ToString(ledgerRow("Name"))
        ' A NULL ParentID leaves cboUnder cleared, which is how CreateNew left it.
        If Not IsDBNull(ledgerRow("ParentID")) Then cboUnder.SelectedValue = ledgerRow("ParentID")
        ' Save keeps one address row per ledger; if several exist, the last row read fills the
        ' boxes.
        For Each r As DataRow In db.GetDataTableSQL("SELECT * FROM LedgerAddressDetail WHERE LedgerID = @p0", id).Rows
            For i As Integer = 0 To AddressColumns.Length - 1
                AddressFields(i).Text = Convert.ToString(r(AddressColumns(i)))
            Next
        Next
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub


#End Region

#Region "IDataEntry Implementations"

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        Me.ID = 0
        txtName.Text = ""
        cboUnder.SelectedIndex = -1
        For Each box As Control In AddressFields
            box.Text = ""
        Next
    End Sub

    ''' <summary>Deletes the customer's ledger and its address.</summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' Val makes 0, or an ID that is not yet numeric, mean there is no stored customer to
        ' delete.
        If Val(Me.ID) = 0 Then Return
        Dim db As New DBMisc
        ' Address rows are removed before the ledger, so no LedgerAddressDetail row is left
        ' pointing at a removed LEDGER ID.
        db.ExecSQLQuery("DELETE FROM LedgerAddressDetail WHERE LedgerID = @p0", CInt(Me.ID))
        db.ExecSQLQuery("DELETE FROM LEDGER WHERE ID = @p0", CInt(Me.ID))
        ' With the ID back at 0, FillUnderViewCombo clears the list selection instead of
        ' reselecting the deleted customer.
        Me.ID = 0
        FillUnderViewCombo()
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        ' Save reports InternalSave's result: False when the name is blank, True after the
        ' database writes.
        Return InternalSave()
    End Function
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        ' SaveAs is not supported and always reports failure.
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
    ''' <summary>Stores the customer as a ledger (name, group) with its address; a customer needs a name.</summary>
    Private Function InternalSave() As Boolean
        If txtName.Text.Trim() = "" Then
            MsgBox(ErrorHandler.CleanString(UI_REQUIREDTYPE))
            txtName.Focus()
            Return False
        End If
        Dim db As New DBMisc
        ' A group that is not chosen gives Nothing, which is stored as NULL in ParentID.
        Dim under As Object = If(cboUnder.SelectedValue, DBNull.Value)
        If Val(Me.ID) = 0 Then
            ' The INSERT and SCOPE_IDENTITY() run as one batch, so the returned value is the new
            ' row's ID, and it becomes Me.ID for the address write below.
            Me.ID = CInt(db.ExecuteQueryReturnField("INSERT INTO LEDGER (Name, ParentID) VALUES (@p0, @p1); SELECT SCOPE_IDENTITY()", txtName.Text.Trim(), under))
        Else
            db.ExecSQLQuery("UPDATE LEDGER SET Name = @p0, ParentID = @p1 WHERE ID = @p2", txtName.Text.Trim(), under, CInt(Me.ID))
        End If
        ' The address is replaced rather than updated: the old row is deleted and a single new row
        ' is inserted, whether the customer is new or altered.
        db.ExecSQLQuery("DELETE FROM LedgerAddressDetail WHERE LedgerID = @p0", CInt(Me.ID))
        ' With 14 columns, the Select yields ", @p1" through ", @p14" (i + 1 for i = 0..13),
        ' giving VALUES (@p0, @p1, ..., @p14). The value array is the ledger ID followed by the 14
        ' trimmed box texts, in the same order.
        db.ExecSQLQuery("INSERT INTO LedgerAddressDetail (LedgerID, " & String.Join(", ", AddressColumns) & ") VALUES (@p0" & String.Concat(AddressColumns.Select(Function(c, i) ", @p" & (i + 1))) & ")", New Object() {CInt(Me.ID)}.Concat(AddressFields.Select(Function(b) CObj(b.Text.Trim()))).ToArray())
        ' Publishes the saved ID to the base class.
        LastSavedRecordID = CInt(Me.ID)
        ' Rebinding adds a newly saved customer to the pick list and reselects it by Me.ID without
        ' reloading it.
        FillUnderViewCombo()
        Return True
    End Function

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

    ''' <summary>The ledgers with an address (the customers), to pick one for altering.</summary>
    Private Sub FillUnderViewCombo()
        mLoadingData = True
        ' Only ledgers that have an address row are listed, so a ledger saved without one would
        ' not appear here.
        MyBase.FillUnderViewCombo("SELECT l.ID, l.Name FROM LEDGER l WHERE l.ID IN (SELECT LedgerID FROM LedgerAddressDetail) ORDER BY l.Name", "Name", "ID")
        ' Selection follows Me.ID: it is cleared for a new entry and points at the current
        ' customer otherwise.
        If Val(Me.ID) = 0 Then cmbUnderView.SelectedIndex = -1 Else cmbUnderView.SelectedValue = CInt(Me.ID)
        mLoadingData = False
    End Sub

    ''' <summary>The groups a customer can be under.</summary>
    Private Sub FillGroups()
        cboUnder.DisplayMember = "Name"
        cboUnder.ValueMember = "ID"
        ' GroupID is aliased to ID to match ValueMember, so cboUnder.SelectedValue is the group ID
        ' that Save writes to LEDGER.ParentID.
        cboUnder.DataSource = New DBMisc().GetDataTableSQL("SELECT GroupID AS ID, Name FROM [Group] ORDER BY Name")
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

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub

    Protected Overrides Sub ShowSearchMaster()

    End Sub
End Class
