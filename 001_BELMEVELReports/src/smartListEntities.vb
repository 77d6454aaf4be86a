''' <summary>
''' Fills the report dialogs' stock item and ledger lists: a "none" entry first (its text given,
''' value Nothing), then the names by name, the ID as value.
''' </summary>
Public Class smartListEntities
    Implements IDisposable

    Public Sub PopulateComboWithStockItems(ByVal combo As ComboBox, ByVal noneText As String)
        Populate(combo, "SELECT ID, Name FROM tblStockItem ORDER BY Name", noneText)
    End Sub

    Public Sub PopulateComboWithLedgers(ByVal combo As ComboBox, ByVal noneText As String)
        Populate(combo, "SELECT ID, Name FROM LEDGER ORDER BY Name", noneText)
    End Sub

    Private Sub Populate(ByVal combo As ComboBox, ByVal sql As String, ByVal noneText As String)
        Dim table As DataTable = cDBMisc.GetDataTableSQL(sql)
        Dim none As DataRow = table.NewRow()
        none("Name") = noneText
        table.Rows.InsertAt(none, 0)
        combo.DataSource = Nothing
        combo.DisplayMember = "Name"
        combo.ValueMember = "ID"
        combo.DataSource = table
    End Sub

    ''' <summary>Nothing is held between fills, so there is nothing to release.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
