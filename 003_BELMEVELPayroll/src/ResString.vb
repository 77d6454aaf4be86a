''' <summary>
''' Messages of the payroll screens by name, from the part's string resources
''' (BELMEVEL.Payroll.ResString); a message not among them is given by its name.
''' </summary>
Public Module ResString

    Private ReadOnly mResources As New Resources.ResourceManager("BELMEVEL.Payroll.ResString", GetType(ResString).Assembly)

    Public Function GetString(ByVal name As String) As String
        Try
            Return If(mResources.GetString(name), name)
        Catch ex As Resources.MissingManifestResourceException
            Return name
        End Try
    End Function

    Public ReadOnly Property Item(ByVal name As String) As String
        Get
            Return GetString(name)
        End Get
    End Property

End Module
