''' <summary>
''' The user's colour settings (gUserColorSettings), by name.
''' </summary>
Public Class ColorSettings
    Public Const BackgroundTheme As String = "BackgroundTheme"

    Private ReadOnly mValues As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The setting's value; 0 (ColorScheme.None) when it was never set.
    ''' </summary>
    Public Function GetSetting(ByVal name As String) As Integer
        Dim value As Integer
        mValues.TryGetValue(name, value)
        Return value
    End Function

    Public Sub SetSetting(ByVal name As String, ByVal value As Integer)
        mValues(name) = value
    End Sub
End Class
