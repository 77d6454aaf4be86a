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
        ' Lines for the conditions: And/Or, Object (a column heading of the report), condition, value.
        grd.ColCount = eCol.value
        If grd.RowCount < 5 Then grd.RowCount = 5
        grd(0, eCol.AndOr).Text = "And/Or"
        grd(0, eCol.Object1).Text = "Object"
        grd(0, eCol.condition).Text = "Condition"
        grd(0, eCol.value).Text = "Value"

    End Sub

    ''' <summary>Ctrl+A accepts the conditions, Esc leaves them.</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Control Or Keys.A
                AcceptData()
                Return True
            Case Keys.Escape
                DialogResult = DialogResult.Cancel
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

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

    ''' <summary>
    ''' Whether a report row meets the conditions on the grid's lines: the row's text under the column
    ''' named in Object (cellOf gives it by heading) compared by condition (=, <>, >, <, >=, <=,
    ''' Contains) with value (as numbers when both are), each line joined to the ones above by its
    ''' And/Or (And when empty). No condition: every row.
    ''' </summary>
    Public Function Matches(ByVal cellOf As Func(Of String, String)) As Boolean
        Dim result As Boolean = True
        For r As Integer = 1 To grd.RowCount
            Dim column As String = grd(r, eCol.Object1).Text.Trim()
            If column = "" Then Continue For
            Dim text As String = If(cellOf(column), "").Trim()
            Dim value As String = grd(r, eCol.value).Text.Trim()
            Dim a As Double, b As Double
            Dim numbers As Boolean = Double.TryParse(text, a) AndAlso Double.TryParse(value, b)
            Dim order As Integer = If(numbers, a.CompareTo(b), String.Compare(text, value, StringComparison.OrdinalIgnoreCase))
            Dim met As Boolean
            Select Case grd(r, eCol.condition).Text.Trim().ToLowerInvariant()
                Case "=" : met = order = 0
                Case "<>" : met = order <> 0
                Case ">" : met = order > 0
                Case "<" : met = order < 0
                Case ">=" : met = order >= 0
                Case "<=" : met = order <= 0
                Case Else : met = text.IndexOf(value, StringComparison.OrdinalIgnoreCase) >= 0
            End Select
            result = If(r > 1 AndAlso grd(r, eCol.AndOr).Text.Trim().ToUpperInvariant() = "OR", result Or met, result And met)
        Next
        Return result
    End Function

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus

    End Sub


End Class
