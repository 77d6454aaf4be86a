Imports CoreObjects.Payroll
Imports Syncfusion

Partial Friend Class frmPaymentHead
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The head type is stored only after InitializeComponent has run, and the form keeps it for
    ''' its whole life.
    ''' </summary>
    Public Sub New(ByVal paymentHead As Enums.ePaymentHeadType)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        headType = paymentHead
        ' Add any initialization after the InitializeComponent() call
    End Sub

#End Region


    Private headType As Enums.ePaymentHeadType
    Private view As IPaymentHeadView
    ''' <summary>The head being entered (made by the view, which saves it); the inputs store their values in it as they are validated.</summary>
    Private head As PaymentHead


#Region "Form state"
    ''' <summary>Whether the form adds a new record or edits the one shown.</summary>
    Public Property Status As FormStatus
    ''' <summary>Label of the record numbering (set by the designer).</summary>
    Public Property SetLabel As String
    ''' <summary>How records are numbered (set by the designer).</summary>
    Public Property SetType As SetNumberType
    ''' <summary>The category (cmbUnderView text) CancelEntry selects again.</summary>
    Private currentCategory As String
    ''' <summary>True while the form holds edits not yet saved.</summary>
    Private isDataDirty As Boolean

    Private Sub SetDirtyFlag(ByVal dirty As Boolean)
        isDataDirty = dirty
    End Sub

    ''' <summary>Empties the form's text boxes.</summary>
    Private Sub ClearControls()
        ResetTextBox(Me)
    End Sub

    ''' <summary>The record can be saved only with a name.</summary>
    Private Function ValidateData() As Boolean
        Return ValidateChildren() AndAlso txtHeadName.Text.Trim() <> ""
    End Function

    ''' <summary>The New command: a blank record.</summary>
    Private Sub newToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        CreateNew()
    End Sub

    ''' <summary>Guess: the filter list of the chosen category; this form shows no filter
    ''' grid, so there is nothing to fill.</summary>
    Private Sub fillGridFilterDropDown(ByVal categoryID As Object)
    End Sub

    ''' <summary>Guess: shows the controls the company's payroll features allow; this
    ''' form's controls depend on no feature.</summary>
    Private Sub VisibleSettings()
    End Sub

    ''' <summary>Applies changed company features to the form.</summary>
    Private Sub ModifySettings()
        VisibleSettings()
    End Sub
#End Region

#Region "IWindowID"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Common.VIEW_PAYMENT_HEAD
    End Function
#End Region

#Region "IDataEntry"
    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
        ReportError.ClearErrorMessage()

        ' The handler is detached while the saved category is reselected. Otherwise the index
        ' change would call RetrieveData through cmbUnderView_SelectedIndexChanged, and
        ' RetrieveData would then run a second time below. It must be reattached after the reload
        ' so that later user picks still reload.
        RemoveHandler cmbUnderView.SelectedIndexChanged, AddressOf cmbUnderView_SelectedIndexChanged
        cmbUnderView.SelectedIndex = cmbUnderView.FindString(currentCategory)
        fillGridFilterDropDown(cmbUnderView.SelectedValue)
        RetrieveData()
        AddHandler cmbUnderView.SelectedIndexChanged, AddressOf cmbUnderView_SelectedIndexChanged

        ' The flag is reset only when it is set, so a clean form is left untouched.
        If isDataDirty Then
            SetDirtyFlag(False)
        End If
    End Sub

    ''' <summary>
    ''' The dirty flag is cleared last, so the blank form starts clean whatever the steps before it
    ''' flagged.
    ''' </summary>
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ReportError.ClearErrorMessage()
        clearControls()
        EmptyFill()
        Status = FormStatus.Add
        Me.txtHeadName.Focus()
        SetDirtyFlag(False)
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ReportError.ClearErrorMessage()
        DeleteData()
        ' After a delete, the form is reset through the same path as the New button.
        newToolStripButton_Click(Nothing, System.EventArgs.Empty)
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        ReportError.ClearErrorMessage()
        If validateData() Then
            ' The category is recorded before saving so that the cancelEntry call after the save
            ' reselects it. True is returned only when both validation and SaveData succeed.
            currentCategory = cmbUnderView.Text
            If SaveData() Then
                cancelEntry()
                Return True
            End If
        End If
        Return False
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
        ReportError.ClearErrorMessage()
        ModifySettings()
    End Sub
#End Region


    Private Sub FillCombo()

    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        RetrieveData()
    End Sub

#Region "Code for Empty  Data"
    Private Sub EmptyFill()
        head = CType(view.CreatePaymentHeads(), PaymentHead)
        head.HeadType = headType
        head.PrintInPaySlip = True
    End Sub
#End Region

#Region "Entities to Database"
    ''' <summary>
    ''' Saves data in the view object to the database
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SaveData() As Boolean
        View.Save()
        Return True
    End Function

    Private Function SaveAsData(ByVal newName As String) As Boolean

    End Function

    Private Sub DeleteData()

    End Sub

    Private Sub RetrieveData()

    End Sub

#End Region


    ''' <summary>
    ''' The picklists are built before the category text is read, and that text becomes the category
    ''' later restored by CancelEntry.
    ''' </summary>
    Private Sub frmPaymentHead_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        view = New PaymentHeadsView
        EmptyFill()
        Me.Text = If(headType = Enums.ePaymentHeadType.Allowance, "Allowance", "Deduction")
        Me.Status = FormStatus.Add
        Landevel.UI.BuildPicklists(Me)
        currentCategory = cmbUnderView.Text
        Me.fillGridFilterDropDown(cmbUnderView.SelectedValue)
        RetrieveData()
        VisibleSettings()
        SetDirtyFlag(False)
    End Sub

    Private Sub chkTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkPrintable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtHeadName_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHeadName.Validating
        head.Name = txtHeadName.Text.Trim()
    End Sub

    Private Sub txtPrintName_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtPrintName.Validating
        head.PrintName = txtPrintName.Text.Trim()
    End Sub

    Private Sub txtAbbr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAbbr.Validating
        head.Abbreviation = txtAbbr.Text.Trim()
    End Sub

    Private Sub chkBlocked_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkBlocked.Validating
        head.IsBlocked = chkBlocked.Checked
    End Sub

    Private Sub ChkEsic_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ChkEsic.Validating
        head.AffectsESIC = ChkEsic.Checked
    End Sub

    Private Sub ChkPf_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ChkPf.Validating
        head.AffectsPF = ChkPf.Checked
    End Sub

    Private Sub chkPrintable_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkPrintable.Validating
        head.PrintInPaySlip = chkPrintable.Checked
    End Sub

    Private Sub chkUseForGratuity_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkUseForGratuity.Validating
        head.UseForGratuity = chkUseForGratuity.Checked
    End Sub

    Private Sub cmbSign_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbSign.Validating
        head.TaxSign = CType(Math.Max(cmbSign.SelectedIndex, 0), Enums.eTaxSign)
    End Sub

    Private Sub txtTax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTax.Validating
        head.Tax = CDec(Val(txtTax.Text))
    End Sub

#Region "IMultiUserSecurity"

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.Payroll_PaymentHead
    End Function
#End Region

End Class
