''' <summary>
''' Edits one tender in a master screen. Load fills the ledger and currency lists from their tables
''' and the format list from the eAdditionalDetailType values, then creates an empty Tender. Save
''' copies the controls into that object, calls Tender.Save, and stores the key it gets in ID and
''' LastSavedRecordID. CreateNew clears the controls and replaces the object, so the next save
''' starts a fresh tender. Delete acts only on a tender whose PrimaryKey is nonzero.
''' </summary>
Public Class frmTender
    Inherits MasterBaseNew
    Implements IDataEntry, IWindowID

#Region "Variables"
    ''' <summary>
    ''' The object Save writes to. Load and CreateNew replace it, and the save routines create it if
    ''' it is missing.
    ''' </summary>
    Private tender As Tender
#End Region

#Region "Fill Methods"
    Private Sub FillUnderView()
    End Sub

    Private Sub FillcmbUnderView(Optional ByVal ID As Integer = -1)
    End Sub

    Private Sub FillPeriodType()
        ' The list items are boxed eAdditionalDetailType values, which InternalSave casts straight
        ' back with CType.
        cboFormat.DataSource = [Enum].GetValues(GetType(eAdditionalDetailType))
    End Sub

    Private Sub FillLedger()
        ' The members are set before DataSource, so the first binding already shows Name and
        ' SelectedValue already returns ID.
        cboLedger.DisplayMember = "Name"
        cboLedger.ValueMember = "ID"
        cboLedger.DataSource = ConWin.GetDataTable("SELECT ID, Name FROM LEDGER ORDER BY Name")
    End Sub

    Private Sub FillCurrency()
        cboCurrency.DisplayMember = "Currency_Name"
        cboCurrency.ValueMember = "Currency_ID"
        ' Same pattern as FillLedger: the list shows Currency_Name, and SelectedValue returns
        ' Currency_ID.
        cboCurrency.DataSource = ConWin.GetDataTable("SELECT Currency_ID, Currency_Name FROM tblCurrency ORDER BY Currency_Name")
    End Sub
#End Region

#Region "FormControlEvents"

    Private Sub frmTender_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FillLedger()
        FillCurrency()
        FillPeriodType()
        ' Created last, after every list is bound, so a save made right after loading has an
        ' object to fill.
        tender = New Tender
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

#End Region

#Region "Command Button Click"
    'The following mehotds are inherited from the base class of the current control by a process known as "Override"
    ' The functionality of overriding the methods of the base are dependent on the nature of the current constrol
    'The base class can be a user control or a form
    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Private Sub CancelEntry() Implements IDataEntry.CancelEntry
        txtName.Text = ""
        ' An index of -1 leaves no selection, so InternalSave stores 0 for the ledger and the
        ' currency. The format list is not reset and keeps its choice.
        cboLedger.SelectedIndex = -1
        cboCurrency.SelectedIndex = -1
        ' Checked by default, so a new tender is saved with IsInActive False.
        chkIsActive.Checked = True
        txtValidationMask.Text = ""
    End Sub

    Private Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Private Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Overloads Sub CreateNew() Implements IDataEntry.CreateNew
        CancelEntry()
        ' A fresh object, so the next Save does not write over the tender that was shown before.
        tender = New Tender
        Me.ID = ""
        txtName.Focus()
    End Sub

    Private Function InternalSave() As Boolean
        Try
            ' Trim comes before Len, so a name of only spaces counts as empty. The exception is
            ' caught below and its message is shown.
            If Len(Trim(txtName.Text)) = 0 Then Throw New ApplicationException(ErrorHandler.CleanString(UI_REQUIREDTYPE))
            ' Covers a Save made before Load has created the object.
            If tender Is Nothing Then tender = New Tender
            ' The untrimmed text is stored, so "  Cash " keeps its spaces.
            tender.TenderName = txtName.Text
            ' Stores 0 when nothing is selected, and otherwise the selected row's ID.
            tender.LedgerID = If(cboLedger.SelectedValue Is Nothing, 0, CInt(cboLedger.SelectedValue))
            tender.CurrencyID = If(cboCurrency.SelectedValue Is Nothing, 0, CInt(cboCurrency.SelectedValue))
            ' With no format selected, the tender keeps whatever AdditionalDetailType it already
            ' had.
            If cboFormat.SelectedItem IsNot Nothing Then tender.AdditionalDetailType = CType(cboFormat.SelectedItem, eAdditionalDetailType)
            ' Stored inverted: a checked box means IsInActive is False.
            tender.IsInActive = Not chkIsActive.Checked
            tender.ValidationMask = txtValidationMask.Text
            tender.Save()
            ' Read after Save, so ID and LastSavedRecordID get the key the save produced.
            Me.ID = tender.PrimaryKey
            LastSavedRecordID = tender.PrimaryKey
        Catch exc As ApplicationException
            MsgBox(exc.Message)
            Return False
        Catch
            MsgBox(ErrorHandler.CleanString(ERR_SAVE))
            Return False
        End Try
        Return True
    End Function

    Private Function InternalSaveAs(ByVal newName As String) As Boolean
        ' An empty name ends the Save As with False before the tender is touched.
        If newName = "" Then Return False
        If tender Is Nothing Then tender = New Tender
        ' There is no Try here, so an exception from SaveAs reaches the caller.
        tender.SaveAs(newName)
        Me.ID = tender.PrimaryKey
        ' The name box is refreshed from the saved object, so it shows the name that was actually
        ' stored.
        txtName.Text = tender.TenderName
        Return True
    End Function

    Public Overloads Function Save() As Boolean Implements IDataEntry.Save
        Return InternalSave()
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return InternalSaveAs(GetNewName())
    End Function

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' Nothing to delete when there is no object or its key is 0.
        If tender Is Nothing OrElse tender.PrimaryKey = 0 Then Exit Sub
        Try
            tender.Delete()
        Catch
            ' Any failure from Delete is reported with this single message.
            MsgBox(ErrorHandler.CleanString(UI_CANT_DEL))
        End Try
    End Sub

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub

    Protected Overrides Sub FormIsClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub


#End Region

#Region "Validations"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function
    Private Sub txtName_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cboFormat_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub cboLedger_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cboCurrency_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub chkIsActive_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtValidationMask_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cboLedger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cboCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub


#End Region

End Class
