''' <summary>
''' Debit-note excise details form that implements IExciseDetails through an auto-implemented
''' Parameters property and SetData. Each method returns a constant or does nothing:
''' GetTotalPurchaseQty gives 0, GetListOfPurchaseDataTable gives Nothing and ValidateGrid gives
''' False. As in the credit-note form, grd_ValidateCell receives rowIndex, colIndex and Cancel by
''' reference, so any assignment to them would reach the grid that raised the event.
''' </summary>
Public Class frmExciseDetailsForDebitNote
    Implements IExciseDetails

#Region " Implementation "
    Public Property Parameters() As ParamExciseDetails Implements IExciseDetails.Parameters

    Private Sub BeforeLoad()
    End Sub


#Region " Methods "

    Private Function GetListOfPurchaseDataTable() As DataTable
        Return Nothing
    End Function

    Private Function GetTotalPurchaseQty() As Decimal
        Return 0
    End Function

    Private Sub GridLoad()
    End Sub

    Public Sub SetData() Implements IExciseDetails.SetData

    End Sub

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String) As Boolean
        Return False
    End Function

#End Region

#End Region

    Private Sub frmExciseDetailsForDebitNote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmExciseDetailsForDebitNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
    End Sub
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell


    End Sub

End Class
