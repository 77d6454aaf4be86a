''' <summary>
''' Layout a user saved for a control of a dialog (its smart-list entry), by control name. A
''' designer keeps its own placement of a control only when no entry is saved for it.
''' </summary>
Public NotInheritable Class SmartListDataSet
    Private Shared ReadOnly entries As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>The saved entry of the control, or Nothing when none is saved.</summary>
    Public Shared Function GetSmartList(ByVal controlName As String) As Object
        Dim entry As Object = Nothing
        If controlName IsNot Nothing AndAlso entries.TryGetValue(controlName, entry) Then Return entry
        Return Nothing
    End Function
End Class
