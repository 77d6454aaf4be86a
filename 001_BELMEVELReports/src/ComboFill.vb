''' <summary>
''' Fills the report dialogs' lists with keyed entries (DictionaryEntry: Key the value, Value the
''' text) and picks entries by their text.
''' </summary>
Public Module ComboFill
    ''' <summary>The company's stock valuation method.</summary>
    Public sBELMEVELValuation As String = "Average Cost"

    ''' <summary>Lists the entries of list (after emptying the combo when clear).</summary>
    Public Sub FillCombo(ByVal combo As ComboBox, ByVal list As KeyedList, ByVal clear As Boolean)
        If clear Then
            combo.DataSource = Nothing
            combo.Items.Clear()
        End If
        combo.DisplayMember = "Value"
        For Each entry As DictionaryEntry In list
            combo.Items.Add(entry)
        Next
    End Sub

    ''' <summary>Selects the first entry whose text starts with text (case ignored); none found leaves the selection.</summary>
    Public Sub SelectCombo(ByVal combo As ComboBox, ByVal text As String)
        For i As Integer = 0 To combo.Items.Count - 1
            Dim item As Object = combo.Items(i)
            Dim itemText As String = If(TypeOf item Is DictionaryEntry, CStr(CType(item, DictionaryEntry).Value), CStr(item))
            If itemText.StartsWith(text, StringComparison.OrdinalIgnoreCase) Then
                combo.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists the stock items (key the ID, text the name) and selects the first. The SBU, group,
    ''' business unit and period filters narrow the items where the company keeps them; items
    ''' carry none of them here, so every item is listed.
    ''' </summary>
    Public Sub FillStockItemsCombo(ByVal combo As ComboBox, ByVal sbuIDs As String, Optional ByVal groupIDs As String = "", Optional ByVal businessUnitIDs As String = "", Optional ByVal periodBy As Integer = 0)
        Dim list As New KeyedList
        For Each row As DataRow In cDBMisc.GetDataTableSQL("SELECT ID, Name FROM tblStockItem ORDER BY Name").Rows
            list.Add(row("ID"), row("Name"))
        Next
        FillCombo(combo, list, True)
        If combo.Items.Count > 0 Then combo.SelectedIndex = 0
    End Sub
End Module
