''' <summary>
''' One-column grid of a master's alias names. Before a typed alias is kept, CheckForDuplicates
''' lets the screen refuse it (e.Cancel); a kept alias is handed on by MapValueToObject.
''' </summary>
Public Class AliasGridView
    Inherits DataGridView

    Public Event CheckForDuplicates(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal value As String)
    Public Event MapValueToObject(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String)

    Public Sub New()
        ColumnHeadersVisible = False
        RowHeadersVisible = False
        Columns.Add("Alias", "Alias")
        Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>The aliases typed, blanks left out.</summary>
    Public ReadOnly Property Aliases() As List(Of String)
        Get
            Dim list As New List(Of String)
            For Each r As DataGridViewRow In Rows
                If Not r.IsNewRow AndAlso Trim(CStr(If(r.Cells(0).Value, ""))) <> "" Then list.Add(Trim(CStr(r.Cells(0).Value)))
            Next
            Return list
        End Get
    End Property

    Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
        MyBase.OnCellValidating(e)
        Dim value As String = Trim(CStr(If(e.FormattedValue, "")))
        If value = "" Then Return
        Dim c As New System.ComponentModel.CancelEventArgs
        RaiseEvent CheckForDuplicates(Me, c, value)
        e.Cancel = c.Cancel
    End Sub

    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellEndEdit(e)
        RaiseEvent MapValueToObject(e.RowIndex, e.ColumnIndex, CStr(If(Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "")))
    End Sub
End Class
