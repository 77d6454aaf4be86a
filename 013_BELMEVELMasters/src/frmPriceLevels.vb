''' <summary>
''' Edits the list of price levels held in the PriceList table through a one-column grid. On load,
''' the grid gets a title row and is filled with the saved names in ID order, followed by 20 blank
''' rows. OK writes the edits back and closes; Cancel closes without writing. The DataTable read
''' when filling stays the reference for saving: its row i matches grid row i+1, which is how a grid
''' row is tied to a saved level's ID.
''' </summary>
Public Class frmPriceLevels

    Dim dt As DataTable
    Private dtPriceLevelList As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Private Methods "

    Private Sub frmPriceLevels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitalizeGrid()
        FillGrid()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        InternalSave()
        Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
            ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, _
            ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grd_PrepareViewStyleInfo(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridPrepareViewStyleInfoEventArgs)
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
        ByVal value As String, ByVal ID As Integer)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>One column of price level names under a title row, with room for new ones.</summary>
    Private Sub InitalizeGrid()
        grd.ColCount = 1
        grd.RowCount = 1
        grd.SetColWidth(1, 1, 300)
        grd(0, 1).Text = "Price Level"
    End Sub

    ''' <summary>Lists the company's price levels (PriceList), then 20 empty rows for new ones.</summary>
    Private Sub FillGrid()
        dtPriceLevelList = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM PriceList ORDER BY ID")
        ' The blank rows are where new names are typed; for example, 5 saved levels fill rows 1 to
        ' 5 and leave rows 6 to 25 empty.
        grd.RowCount = dtPriceLevelList.Rows.Count + 20
        For i As Integer = 0 To dtPriceLevelList.Rows.Count - 1
            grd(i + 1, 1).Text = CStr(dtPriceLevelList.Rows(i)("Name"))
        Next
    End Sub

    ''' <summary>
    ''' The grid's rows of saved price levels rename them (their price lists follow) or, emptied,
    ''' delete them; the names typed on the other rows that are no price level yet are added.
    ''' </summary>
    Private Sub InternalSave()
        ' Commits the cell being edited so its text is read below.
        grd.SaveGrid()
        Dim saved As Integer = dtPriceLevelList.Rows.Count
        Dim db As New DBMisc
        For r As Integer = 1 To grd.RowCount
            Dim name As String = grd(r, 1).Text.Trim
            ' Rows 1 to saved map to the saved level at r-1; with 5 saved, row 3 is the level at
            ' index 2 and row 6 is the first row for a new name.
            If r <= saved Then
                Dim level As DataRow = dtPriceLevelList.Rows(r - 1)
                If name = "" Then
                    db.ExecSQLQuery("DELETE FROM PriceList WHERE ID = @p0", level("ID"))
                ElseIf name <> CStr(level("Name")) Then
                    db.ExecSQLQuery("UPDATE PriceList SET Name = @p0 WHERE ID = @p1", name, level("ID"))
                    ' Price_List rows refer to a level by name, not ID, so the old name is
                    ' replaced there too, read from the table before it is overwritten below.
                    db.ExecSQLQuery("UPDATE Price_List SET Name = @p0 WHERE Name = @p1", name, level("Name"))
                End If
                ' Keeps the table in step with what was written, so the duplicate check for later
                ' rows compares against the current names.
                level("Name") = name
                Continue For
            End If
            ' Blank rows and names already in the table are skipped; single quotes are doubled so
            ' a name containing an apostrophe does not break the Select filter expression.
            If name = "" OrElse dtPriceLevelList.Select("Name = '" & name.Replace("'", "''") & "'").Length > 0 Then Continue For
            Call New DBMisc().ExecSQLQuery("INSERT INTO PriceList (Name) VALUES (@p0)", name)
            ' Adding the new name to the table makes an identical name typed on a lower row count
            ' as a duplicate and be skipped.
            dtPriceLevelList.Rows.Add(DBNull.Value, name)
        Next
    End Sub

    Private Function ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
    ByVal value As String) As Boolean
        Return False
    End Function

    Public Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer)
    End Sub

#End Region


End Class
