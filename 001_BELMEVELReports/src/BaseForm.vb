''' <summary>
''' Data the report dialogs fill their lists from: tables kept by the program and queries on
''' the company database.
''' </summary>
Public NotInheritable Class BaseForm
    ''' <summary>
    ''' A table the program keeps itself; DbConstants.APP_CONFIG_APPEARANCE_TABLE lists the ways
    ''' a name can appear (RowID, Name). Other names give an empty table.
    ''' </summary>
    Public Shared Function GetDeviceDataSet(ByVal tableName As String) As DataTable
        Dim table As New DataTable(tableName)
        If tableName = DbConstants.APP_CONFIG_APPEARANCE_TABLE Then
            table.Columns.Add(DbConstants.ROW_ID, GetType(Integer))
            table.Columns.Add(DbConstants.ROW_NAME, GetType(String))
            For Each v As eAppearanceOfNames In System.Enum.GetValues(GetType(eAppearanceOfNames))
                table.Rows.Add(CInt(v), v.ToString())
            Next
        End If
        Return table
    End Function

    ''' <summary>The result of the query on the company database, one table per result set.</summary>
    Public Shared Function GetDbData(ByVal sql As String) As DataSet
        Return TPLUSPLUS.DB.FillDataSet(sql)
    End Function
End Class
