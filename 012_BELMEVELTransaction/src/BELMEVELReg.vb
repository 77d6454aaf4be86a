''' <summary>
''' Registered add-on features: each a sub key (by feature number, e.g. "150" for batch-wise
''' allocation) under HKEY_CURRENT_USER\Software\BELMEVEL\Features whose "Status" value is its
''' state. Guess: the key path; a missing key means the feature is not registered.
''' </summary>
Public Class BELMEVELReg
    Public Enum eStatus
        NOT_ACTIVATED = 0
        ACTIVATED = 1
    End Enum

    Private Const FeaturesKey As String = "Software\BELMEVEL\Features\"

    ''' <summary>The feature's entry; Nothing when it is not registered.</summary>
    Public Shared Function GetSubKey(ByVal feature As String) As LicenseManager.RegEntry
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(FeaturesKey & feature)
            If key Is Nothing Then Return Nothing
            Return New LicenseManager.RegEntry(feature, CType(CInt(key.GetValue("Status", 0)), eStatus))
        End Using
    End Function
End Class
