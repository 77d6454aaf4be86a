''' <summary>
''' A search list: shows the rows a query returns and lets the user pick one (Enter or double
''' click); GetKey is then the picked row's first column, "" when nothing was picked. location
''' is where the list opens ("x,y"); columnWidths gives the widths of its columns.
''' </summary>
Public Class searchDsp
    Inherits Form

    Private ReadOnly sql As String
    Private ReadOnly grdList As New DataGridView
    Private ReadOnly widths() As String
    Private sKey As String = ""

    Public Sub New(ByVal sql As String, ByVal title As String, ByVal location As String, ByVal columnWidths As String)
        Me.sql = sql
        Text = title
        widths = columnWidths.Split(","c)
        Dim xy() As String = location.Split(","c)
        If xy.Length = 2 AndAlso IsNumeric(xy(0)) AndAlso IsNumeric(xy(1)) Then
            StartPosition = FormStartPosition.Manual
            Me.Location = New Point(CInt(xy(0)), CInt(xy(1)))
        Else
            StartPosition = FormStartPosition.CenterParent
        End If
        Size = New Size(400, 320)
        KeyPreview = True
        grdList.Dock = DockStyle.Fill
        grdList.ReadOnly = True
        grdList.AllowUserToAddRows = False
        grdList.AllowUserToDeleteRows = False
        grdList.RowHeadersVisible = False
        grdList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grdList.MultiSelect = False
        AddHandler grdList.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Pick()
        Controls.Add(grdList)
    End Sub

    ''' <summary>Runs the query and shows the list until a row is picked or the list is closed.</summary>
    Public Sub ShowDisplay()
        grdList.DataSource = New ConWin().GetDataTable(sql)
        For i As Integer = 0 To Math.Min(widths.Length, grdList.Columns.Count) - 1
            If IsNumeric(widths(i)) Then grdList.Columns(i).Width = CInt(widths(i))
        Next
        ShowDialog()
    End Sub

    Public ReadOnly Property GetKey() As String
        Get
            Return sKey
        End Get
    End Property

    Private Sub Pick()
        If grdList.CurrentRow IsNot Nothing Then sKey = Convert.ToString(grdList.CurrentRow.Cells(0).Value)
        Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then Pick() : Return True
        If keyData = Keys.Escape Then Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
