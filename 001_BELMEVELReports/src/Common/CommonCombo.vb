Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' Fills the report dialogs' lists from the company database.
    ''' </summary>
    Public Module CommonCombo
        ''' <summary>
        ''' Binds the combo to the rows of the query: displayMember is shown, valueMember (the
        ''' displayed column when not given) is the value; with addBlank an empty row comes first.
        ''' </summary>
        Public Sub BELMEVEL_Combo(ByVal combo As ComboBox, ByVal sql As String, ByVal displayMember As String, Optional ByVal valueMember As String = Nothing, Optional ByVal addBlank As Boolean = False)
            Dim table As DataTable = cDBMisc.GetDataTableSQL(sql)
            If addBlank Then table.Rows.InsertAt(table.NewRow(), 0)
            combo.DataSource = Nothing
            combo.DisplayMember = displayMember
            combo.ValueMember = If(String.IsNullOrEmpty(valueMember), displayMember, valueMember)
            combo.DataSource = table
        End Sub
    End Module
End Namespace
