Namespace Global.UtilityLibrary
    ''' <summary>Builds the filter keys the entry boxes keep from the company's settings.</summary>
    Public Module FilterStrings
        ''' <summary>The names of the features that are on, joined by ";" ("" with no features).</summary>
        Public Function BuildFilterString(ByVal features As Object) As String
            If features Is Nothing Then Return ""
            Dim names As New List(Of String)
            For Each p As Reflection.PropertyInfo In features.GetType().GetProperties()
                If p.PropertyType Is GetType(Boolean) AndAlso p.CanRead AndAlso p.GetIndexParameters().Length = 0 AndAlso CBool(p.GetValue(features, Nothing)) Then names.Add(p.Name)
            Next
            Return String.Join(";", names.ToArray())
        End Function
    End Module
End Namespace
