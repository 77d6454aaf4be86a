''' <summary>
''' The godown / batch choice of an item line of the stock journal: lists the rows of a table
''' (DisplayMember shown, ValueMember kept) and returns the one the user picks.
''' </summary>
Public Class ItemAllocationDialog
    ''' <summary>The grid the chosen rows are written back to and its bound table.</summary>
    Public Class ReferenceInfo
        Public Property BoundTable As DataTable
        Public Property BoundColumnHeader1 As String
        Public Property DisplayColumnHeader1 As String
        Public Property BoundColumnHeader2 As String
        Public Property Grid As GridExtensions.DataEntryGrid
    End Class

    Public Property SingleRowDisplay As Boolean
    Public Property DisplayMember As String = "Name"
    Public Property ValueMember As String = "ID"
    ''' <summary>The code a batch added here gets, and the field it is written to.</summary>
    Public Property code_New As String
    Public Property code_FieldName As String
    Public Property ColumnHeader1 As String
    Public Property ColumnHeader2 As String
    Public Property ColumnHeader3 As String
    Public Property IsAllowBatchAdd As Boolean
    Public Property IsInwardAllocation As Boolean
    Public Property IsDeemedPositive As Boolean
    Public Property qtyIndex As Integer
    Public Property amountIndex As Integer
    Public Property rateIndex As Integer
    Public ReadOnly Property Refinfo As New ReferenceInfo
    ''' <summary>The godown the line has now and its grid row.</summary>
    Public Property GodownCode As String
    Public Property Row As Integer
    ''' <summary>The row picked by the last DisplayGodowns.</summary>
    Public Property SelectedValue As Object
    Public Property SelectedText As String

    ''' <summary>Lists the rows of table for the item; True when one was picked (SelectedValue/Text).</summary>
    Public Function DisplayGodowns(ByVal item As DRADEREL.StockItemInfo, ByVal table As DataTable) As Boolean
        If table Is Nothing OrElse table.Rows.Count = 0 Then Return False
        Using f As New Form(), list As New ListBox()
            f.Text = ColumnHeader1 & If(item Is Nothing, String.Empty, " - " & item.Name)
            f.StartPosition = FormStartPosition.CenterParent
            list.Dock = DockStyle.Fill
            list.DataSource = table
            list.DisplayMember = DisplayMember
            list.ValueMember = ValueMember
            AddHandler list.DoubleClick, Sub() f.DialogResult = DialogResult.OK
            AddHandler list.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then f.DialogResult = DialogResult.OK
            f.Controls.Add(list)
            If f.ShowDialog() <> DialogResult.OK OrElse list.SelectedValue Is Nothing Then Return False
            SelectedValue = list.SelectedValue
            SelectedText = list.Text
            Return True
        End Using
    End Function
End Class
