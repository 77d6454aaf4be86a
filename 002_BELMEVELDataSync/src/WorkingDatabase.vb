''' <summary>The company database the client is working in.</summary>
Public Module WorkingDatabase

    Public CurrentWorkingDatabase As CompanyXNetFile

    ''' <summary>Closes the file if it is the working database; False when there is no file.</summary>
    Public Function CloseWorkingDatabase(ByVal file As CompanyXNetFile) As Boolean
        If file Is Nothing Then Return False
        If CurrentWorkingDatabase IsNot Nothing AndAlso String.Equals(CurrentWorkingDatabase.FileName, file.FileName, StringComparison.OrdinalIgnoreCase) Then
            CurrentWorkingDatabase = Nothing
        End If
        Return True
    End Function

End Module
