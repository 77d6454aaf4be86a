''' <summary>
''' The licence values (serial number, message, users allowed) and its status; extending a
''' licence asks the licence server to create the licence file of a QuickReg serial.
''' </summary>
Public Class LicenseParam

    Private ReadOnly values As New Dictionary(Of GetLicense, String)

    Public Property licStatus() As String = ""

    Public Property data(ByVal key As GetLicense) As String
        Get
            Dim value As String = Nothing
            values.TryGetValue(key, value)
            Return If(value, "")
        End Get
        Set(ByVal value As String)
            values(key) = value
        End Set
    End Property

    ''' <summary>Asks the licence server to extend the licence to the serial; the outcome goes into LICENSE_MESSAGE.</summary>
    Public Sub extendLicense(ByVal serial As String)
        Try
            Dim server As New LicenseLocalServer.WebService
            If server.CreateLicenseFile(serial) Then
                data(GetLicense.SERIAL_NUMBER) = serial
                data(GetLicense.LICENSE_MESSAGE) = "Licence extended"
            Else
                data(GetLicense.LICENSE_MESSAGE) = "Licence not extended"
                data(GetLicense.USERS_ALLOWED) = "0"
            End If
        Catch ex As Exception
            ' A refused extension grants no users.
            data(GetLicense.LICENSE_MESSAGE) = "Licence not extended (" & ex.Message & ")"
            data(GetLicense.USERS_ALLOWED) = "0"
        End Try
    End Sub

    ''' <summary>Stores the licence values in the registry (VB program settings "Valnerex\License").</summary>
    Public Sub ExtractToLocalRegistry()
        For Each key As GetLicense In [Enum].GetValues(GetType(GetLicense))
            SaveSetting("Valnerex", "License", key.ToString, data(key))
        Next
    End Sub

End Class
