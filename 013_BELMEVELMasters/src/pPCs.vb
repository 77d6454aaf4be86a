''' <summary>
''' The partial-update component: creates the collections it knows by name and writes the
''' fields a collection reports as not yet written.
''' </summary>
Public NotInheritable Class pPCs

    ''' <summary>The table each collection in a partial update is written to.</summary>
    Public Shared ReadOnly Tables As New Dictionary(Of String, String)

    ''' <summary>
    ''' A new instance of this assembly's class named name (for example "GodownsColl"); Nothing
    ''' when there is no such class.
    ''' </summary>
    Public Shared Function CreateObject(ByVal name As String) As Object
        For Each t As Type In GetType(pPCs).Assembly.GetTypes()
            If t.Name = name AndAlso Not t.IsAbstract Then Return Activator.CreateInstance(t)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes the listed fields of the collection through its own UpdateFields.
    ''' </summary>
    Public Shared Sub UpdateFields(ByVal coll As Object, ByVal fields As String)
        CallByName(coll, "UpdateFields", CallType.Method, fields)
    End Sub
End Class
