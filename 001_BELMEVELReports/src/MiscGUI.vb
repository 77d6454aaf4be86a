''' <summary>Fills the option dialogs' lists from the company database and picks entries in them.</summary>
Public Module MiscGUI
    ''' <summary>Puts the first column of each row sql returns into items (emptied first).
    ''' connection is the company connection the caller has; the query runs on the open company.</summary>
    Public Sub FillListUT(ByVal items As IList, ByVal connection As Object, ByVal sql As String)
        items.Clear()
        For Each row As DataRow In New DBMisc().GetDataTableSQL(sql).Rows
            If Not IsDBNull(row(0)) Then items.Add(CStr(row(0)))
        Next
    End Sub

    ''' <summary>Selects the entry of the combo shown as text; a text not in the list is typed in.</summary>
    Public Sub setSearchonDisplayMember(ByVal combo As ComboBox, ByVal text As String)
        Dim i As Integer = combo.FindStringExact(text)
        If i >= 0 Then combo.SelectedIndex = i Else combo.Text = text
    End Sub
End Module
