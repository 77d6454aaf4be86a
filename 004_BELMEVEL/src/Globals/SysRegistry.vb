''' <summary>
''' The program's settings in the registry (gSysRegistry), under HKCU\Software\BELMEVEL.
''' </summary>
Public Class SysRegistry
    ''' <summary>
    ''' Relative to HKEY_CURRENT_USER, so each Windows user keeps separate settings.
    ''' </summary>
    Private Const RootKey As String = "Software\BELMEVEL"

    Public Sub SetKey(ByVal name As String, ByVal value As String)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RootKey)
            key.SetValue(name, value)
        End Using
    End Sub

    Public Function GetKey(ByVal name As String, Optional ByVal defaultValue As String = "") As String
        ' CreateSubKey opens the key or creates it when absent, so a first run still reads; a name
        ' with no value returns defaultValue.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RootKey)
            Return CStr(key.GetValue(name, defaultValue))
        End Using
    End Function
End Class
