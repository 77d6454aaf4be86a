''' <summary>
''' Table and list helpers of the report dialogs.
''' </summary>
Public NotInheritable Class UtilDll
    ''' <summary>The table with an empty row put first (a blank choice).</summary>
    Public Shared Function AddEmptyRowInDataTable(ByVal table As DataTable) As DataTable
        table.Rows.InsertAt(table.NewRow(), 0)
        Return table
    End Function

    ''' <summary>Lists the table's rows (its view's order): the second column shown, the first the value.</summary>
    Public Shared Sub FillComboWithDatatable(ByVal combo As ComboBox, ByVal table As DataTable)
        combo.DataSource = Nothing
        combo.DisplayMember = table.Columns(Math.Min(1, table.Columns.Count - 1)).ColumnName
        combo.ValueMember = table.Columns(0).ColumnName
        combo.DataSource = table.DefaultView
    End Sub
End Class
