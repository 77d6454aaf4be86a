' Credit-note excise details form that serves callers through IExciseDetails: they assign
' Parameters and call SetData. Accepting goes through AcceptScreen, whose result is inverted into
' the CancelEventArgs. Grid cell validation passes the row, the column and a cancel flag by
' reference, so a handler can move the current cell or veto an edit.
Imports DRADEREL

Public Class frmExciseDetailsForCreditNote
    Implements IExciseDetails

    ''' <summary>
    ''' InitializeComponent has to run after the base constructor and before any handler touches grd
    ''' or cmbInvoiceNo, because it sets up those controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Code "

#Region " Implementation "

#Region " Properties "
    ''' <summary>
    ''' Auto-implemented, so it holds whatever the caller last assigned; nothing in this form sets
    ''' it.
    ''' </summary>
    Public Property Parameters() As ParamExciseDetails Implements IExciseDetails.Parameters

#End Region

#Region " Methods "

    ''' <summary>
    ''' AcceptScreen always returns False, so e.Cancel is always set to True.
    ''' </summary>
    Private Sub frmExciseDetailsForCreditNote_Accept(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = Not Me.AcceptScreen()
    End Sub

    Private Sub frmExciseDetailsForCreditNote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub frmExciseDetailsForCreditNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub


    Private Sub frmExciseDetailsForCreditNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' rowIndex, colIndex and Cancel are ByRef, so any assignment made here flows back to the grid
    ''' that raised ValidateCell.
    ''' </summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
    End Sub

    Private Sub cmbInvoiceNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInvoiceNo.SelectedIndexChanged
    End Sub

    Private Sub cmbInvoiceNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbInvoiceNo.Validating
    End Sub


    Private Function AcceptScreen() As Boolean
        Return False
    End Function

    Private Sub BeforeLoad()
    End Sub

    Private Function GetExciseAllocationObject(ByVal rowIndex As Integer) As ExciseAllocation
        Return Nothing
    End Function


    Private Function GetInvoiceNumbersDataTable() As DataTable
        Return Nothing
    End Function

    Private Function GetListOfPurchaseDataTable(ByVal dRow As Integer) As DataTable
        Return Nothing
    End Function

    Private Sub GetTotal()
    End Sub

    Private Sub GridLoad()
    End Sub


    Public Sub SetData() Implements IExciseDetails.SetData
    End Sub


    ''' <summary>
    ''' EA is optional and defaults to Nothing, so callers can style a row without passing an
    ''' ExciseAllocation.
    ''' </summary>
    Private Sub StyleFirstRow(ByVal rowIndex As Integer, ByVal isFirstTime As Boolean, Optional ByVal EA As ExciseAllocation = Nothing)
    End Sub

    Private Sub StyleSecondRow(ByVal rowIndex As Integer, Optional ByVal EA As ExciseAllocation = Nothing)
    End Sub

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' It is marked Obsolete, which flags any caller that still uses it.
    ''' </summary>
    <Obsolete()> Private Sub setExciseAllocationObject(ByVal rowIndex As Integer)
    End Sub

#End Region

#End Region
#End Region 'Code
End Class
