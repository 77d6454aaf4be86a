''' <summary>
''' Opens the licensing dialogs (which stay Friend to this library) for the host program's
''' Tools > Licensing menu.
''' </summary>
Public NotInheritable Class LicensingDialogs

    ''' <summary>The registration dialog; loadRegistrationDetails opens it on the saved details.</summary>
    Public Shared Function ShowRegistration(ByVal loadRegistrationDetails As Boolean) As DialogResult
        Using dlg As New dlgRegistration(loadRegistrationDetails)
            Return dlg.ShowDialog()
        End Using
    End Function

    ''' <summary>The activation (extended registration) dialog for that licence.</summary>
    Public Shared Function ShowExtendedRegistration(ByVal lic As LicenseParam) As DialogResult
        Using dlg As New dlgExtendedRegistration(lic)
            Return dlg.ShowDialog()
        End Using
    End Function

End Class
