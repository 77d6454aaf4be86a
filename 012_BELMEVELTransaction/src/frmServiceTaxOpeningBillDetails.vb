' Holds the opening bill details form, which captures the party, bill name and service tax
' figures: assessable value, expenses, abatement, service tax and cess percentages. The form is
' bound to ParamServiceTaxOpeningBillDetails through a typed Parameters property and driven
' through IServiceTaxOpeningBillDetails.SetData. Each input control has its own Validating
' handler. Closing goes through the Accept event, which is cancelled unless the dialog result is
' OK.
Imports System.ComponentModel
Imports DAL

Partial Public Class frmServiceTaxOpeningBillDetails
    Implements IServiceTaxOpeningBillDetails

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Typed view of the base Parameters; CType throws InvalidCastException when the stored object
    ''' is another parameter type.
    ''' </summary>
    Public Shadows Property Parameters() As ParamServiceTaxOpeningBillDetails Implements  _
        IServiceTaxOpeningBillDetails.Parameters
        Get
            Return CType(MyBase.Parameters, ParamServiceTaxOpeningBillDetails)
        End Get
        Set(ByVal value As ParamServiceTaxOpeningBillDetails)
            MyBase.Parameters = value
        End Set
    End Property

    ''' <summary>
    ''' Resets the cursor on both paths. It returns True only for DialogResult OK; otherwise it
    ''' falls through to the default False, so Accept is cancelled.
    ''' </summary>
    Private Function AcceptScreen() As Boolean
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.Default
            Return True
        End If
        Me.Cursor = Cursors.Default

    End Function

    Private Sub BeforeLoad()


    End Sub
    Private Sub FillPartyNameCombo()

    End Sub
    Private Sub GetPendingBillName(ByVal LedgerId As Integer)

    End Sub
    'Function returns pending bill datatable of a particular ledger sent as parameter
    Private Function GetPendingBillsDataTable(ByVal LedgerID As Integer) As DataTable
    End Function
    Public Sub SetData() Implements IServiceTaxOpeningBillDetails.SetData

    End Sub
    Private Sub SetDefauldValuesInDRADERELObject()

    End Sub
    Private Sub txtCessPercentage_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCessPercentage.Validating


    End Sub
    Private Sub txtServiceTaxPercentage_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtServiceTaxPercentage.Validating

    End Sub
    Private Sub txtAbatementPercentage_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAbatementPercentage.Validating

    End Sub

    Private Sub txtExpenses_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExpenses.Validating


    End Sub
    Private Sub txtAssessableValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAssessableValue.Validating

    End Sub
    Private Sub cboPartyName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboPartyName.Validating


    End Sub
    Private Sub cboBillName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboBillName.Validating

    End Sub

    ''' <summary>
    ''' Cancels the accept whenever AcceptScreen returns False.
    ''' </summary>
    Private Sub frmServiceTaxOpeningBillDetails_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
        e.Cancel = Not AcceptScreen()
    End Sub

    Private Sub frmServiceTaxOpeningBillDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
    <Obsolete()>
    Private Function GetObject() As DRADEREL.TaxBillAllocation

    End Function

End Class
