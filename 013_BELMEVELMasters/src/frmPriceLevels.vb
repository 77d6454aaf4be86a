Public Class frmPriceLevels

    Dim dt As DataTable
    Private dtPriceLevelList As DataTable

    Public Sub New()
    End Sub

#Region " Private Methods "

    Private Sub frmPriceLevels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' rowIndex, colIndex and Cancel are ByRef, so anything this handler assigns to them goes back
    ''' to the grid that raised the event.
    ''' </summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
            ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, _
            ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grd_PrepareViewStyleInfo(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridPrepareViewStyleInfoEventArgs)
    End Sub

    ''' <summary>
    ''' There is no Cancel argument here, unlike grd_ValidateCell, so this check cannot veto a value
    ''' through its parameters.
    ''' </summary>
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
        ByVal value As String, ByVal ID As Integer)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub InitalizeGrid()
    End Sub

    Private Sub FillGrid()
    End Sub

    Private Sub InternalSave()
    End Sub

    Private Function ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
    ByVal value As String) As Boolean
        Return False
    End Function

    Public Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer)
    End Sub

#End Region


End Class
