''' <summary>Application settings (appSettings of the program's configuration).</summary>
Public Module ApplicationHelper
    ''' <summary>The setting's value; Nothing when it isn't set.</summary>
    Public Function GetSetting(ByVal name As String) As String
        Return Configuration.ConfigurationManager.AppSettings(name)
    End Function
End Module
