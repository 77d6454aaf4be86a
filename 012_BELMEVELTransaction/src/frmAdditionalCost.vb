' Defines the additional-cost form as a partial Windows Forms class whose designer part supplies
' InitializeComponent. It keeps its ParamAdditionalCost in one private field behind the Parameters
' property and answers IAdditionalCost.SetData. The grid, load, accept and closing handlers and
' the loading, styling and total helpers have empty bodies, and the helper functions return False
' or Nothing.
Imports System.ComponentModel

Partial Friend Class frmAdditionalCost
    Implements IAdditionalCost

    ''' <summary>
    ''' Runs the base form constructor before InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private oParamAdditionalCost As ParamAdditionalCost
    ''' <summary>
    ''' Unlike SetData, this property has no Implements clause, so callers reach it through the
    ''' form's own type. It returns the field as last set, or the field's default until then.
    ''' </summary>
    Public Property Parameters() As ParamAdditionalCost
        Get
            Return oParamAdditionalCost
        End Get
        Set(ByVal Value As ParamAdditionalCost)
            oParamAdditionalCost = Value
        End Set
    End Property

    Private Function AcceptScreen() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' This override does not call MyBase.AfterMasterSave2, so the base form's after-save code does
    ''' not run for this form.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub

    Private Sub BeforeLoad()
    End Sub

    Private Sub FillDataTables()
    End Sub

    Private Function GetAdditionalDetailObject(ByVal rowIndex As Integer) As DRADEREL.AdditionalDetail
        Return Nothing
    End Function

    Private Sub GridLoad()
    End Sub

    ''' <summary>
    ''' Gives False for every row, column, value and ID, so a caller that treats False as failed
    ''' validation rejects every cell.
    ''' </summary>
    Private Function OnValidate(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        Return False
    End Function

    Private Sub PutTotalOnLabel()
    End Sub

    Public Sub SetData() Implements BELMEVEL.Transaction.IAdditionalCost.SetData
    End Sub

    Private Sub StyleCostDetails(ByVal iRow As Integer, Optional ByVal a As DRADEREL.AdditionalDetail = Nothing)
    End Sub

    Private Sub UpdateDataTableOfLedgerNew()
    End Sub

    Private Sub AdditionalCost_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub AdditionalCost_Accept(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub AdditionalCost_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub AdditionalCost_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

End Class
