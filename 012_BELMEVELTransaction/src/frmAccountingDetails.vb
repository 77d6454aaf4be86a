' Defines the accounting-details form as a partial Windows Forms class whose designer part
' supplies InitializeComponent. Its ParamAccountingDetails state lives in one private field that
' the IAccountingDetails.Parameters property reads and writes. The form also answers
' IAccountingDetails.SetData and ITrackFeatures.FeaturesChanged. The grid, load, accept and
' closing handlers and the allocation, ledger and styling helpers have empty bodies, and the
' helper functions return fixed results: False, Nothing or zero.
Imports Microsoft.VisualBasic.Compatibility
Imports System.ComponentModel
Imports DRADEREL
Imports BELMEVEL.MasterFormHelper

Partial Friend Class frmAccountingDetails
    Implements ITrackFeatures, IAccountingDetails

    ''' <summary>
    ''' Calls the base form constructor first, so the form exists before InitializeComponent creates
    ''' and places its controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds whatever was last assigned through Parameters, and keeps its default value until a
    ''' caller assigns it.
    ''' </summary>
    Private oSuppParamAccountingDetails As ParamAccountingDetails
    ''' <summary>
    ''' Mapped to IAccountingDetails.Parameters, so code that holds the form only through that
    ''' interface reads and writes this same field; the assigned value is not checked.
    ''' </summary>
    Public Property Parameters() As ParamAccountingDetails Implements BELMEVEL.Transaction.IAccountingDetails.Parameters
        Get
            Return oSuppParamAccountingDetails
        End Get
        Set(ByVal Value As ParamAccountingDetails)
            oSuppParamAccountingDetails = Value
        End Set
    End Property

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub frmAccountingDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub frmAccountingDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub frmAccountingDetails_Accept(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub frmAccountingDetails_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Function AcceptScreen() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' This override does not call MyBase.AfterMasterSave2, so the base form's own after-save code
    ''' does not run for this form.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub

    Private Sub BeforeLoad()
    End Sub

    Private Sub DeleteCostAllocationRows(ByVal StartRow As Integer)
    End Sub

    Private Sub DelRow(ByVal dRow As Integer)
    End Sub

    Private Function DisplayCostAllocationForm(ByVal AA As DRADEREL.AccountingAllocation) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Calling this through ITrackFeatures leaves the form unchanged.
    ''' </summary>
    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Private Function GetAccountingAllocationObject(ByVal rowIndex As Integer) As DRADEREL.AccountingAllocation
        Return Nothing
    End Function

    Private Function GetLedgerDataTable(ByVal iRow As Integer) As System.Data.DataTable
        Return Nothing
    End Function

    Private Sub GridLoad()
    End Sub

    Private Function IsLastRow(ByVal iRow As Integer) As Boolean
        Return False
    End Function

    Private Sub PlusMinus_Cost_LastRow(ByVal StartRow As Integer, ByVal RowValue As Decimal)
    End Sub

    Private Sub SecondStyle(ByVal iRow As Integer, ByVal mCurBal As Decimal)
    End Sub

    ''' <summary>
    ''' Calling this through IAccountingDetails leaves both the form and Parameters unchanged.
    ''' </summary>
    Public Sub SetData() Implements BELMEVEL.Transaction.IAccountingDetails.SetData
    End Sub

    Private Sub ShowCurrentBalance(ByVal iRow As Integer, ByVal iLedgerID As Integer)
    End Sub

    Private Sub StyleLedgerNames(ByVal iRow As Integer, Optional ByVal AA As DRADEREL.AccountingAllocation = Nothing)
    End Sub

    Private Sub StyleOnlyDisplay(ByVal iRow As Integer)
    End Sub

    ''' <summary>
    ''' The result does not depend on the arguments: for example, row 3 with an amount of 150.50
    ''' gives 0.
    ''' </summary>
    Private Function TotalAmount(ByVal currentRow As Integer, ByVal amount As Decimal) As Decimal
        Return 0D
    End Function

    Private Sub UpdateDataTableAfterLedgerSave()
    End Sub

    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        Return False
    End Function

    Private Function ValidateAccountingAllocationObject() As Boolean
        Return False
    End Function
End Class
