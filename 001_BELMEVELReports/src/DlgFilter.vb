Public Class DlgFilter

    ''' <summary>
    ''' Starts at 1 so each member equals its grid column index. The width loop runs from AndOr to
    ''' value and needs the members to stay contiguous.
    ''' </summary>
    Private Enum eCol
        AndOr = 1
        Voucher
        having
        Object1
        condition
        value
    End Enum
    Private Sub DlgFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label1.Text = "You can change from a condition to another but joining the following condition on line #x  with the preceding condition (on line #x-1) using keyword AND/OR"
        grd.SetColumnValueList(eCol.Voucher.ToString(), Me.GetObjectsDataTable)

    End Sub

    ''' <summary>
    ''' Besides returning the table, this binds it to the grid. The table has columns but no rows.
    ''' </summary>
    Private Function GetObjectsDataTable() As DataTable
        Dim table As New DataTable("Filters")

        table.Columns.Add(New DataColumn("ID", GetType(Integer)))
        table.Columns.Add(New DataColumn("Description", GetType(String)))
        table.Columns.Add(New DataColumn("Excluded Voucher types", GetType(Integer)))
        table.Columns.Add(New DataColumn("Release Order", GetType(Integer)))

        grd.DataSource = table
        For col As Integer = eCol.AndOr To eCol.value
            ' Integer division by 6: a 605-pixel grid gives each column 100 and leaves 5 pixels
            ' unassigned.
            grd.ColWidths(col) = grd.Width \ (eCol.value)
        Next
        Return table
    End Function

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus

    End Sub


End Class
