''' <summary>
''' Binds a report dialog's list to a table.
''' </summary>
Public Module MiscFormat
    ''' <summary>The combo lists the table: displayMember shown, valueMember the value, boundMember the saved column.</summary>
    Public Sub MiscFormatAccess(ByVal combo As BELMEVEL.UI.Controls.AutoCompleteCombo, ByVal table As DataTable, ByVal displayMember As String, ByVal valueMember As String, ByVal boundMember As String)
        combo.DataSource = Nothing
        combo.DisplayMember = displayMember
        combo.ValueMember = valueMember
        combo.BoundMember = boundMember
        combo.DataSource = table
    End Sub
End Module
