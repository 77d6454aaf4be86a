Imports System.IO

''' <summary>The program's licence as stored in licDir\mdlLicense.dat.</summary>
Friend Class LicenseManager

    Public ReadOnly Property LicenseData() As String

    ''' <summary>Loads the licence file the licence server's reply was saved to.</summary>
    Public Sub New()
        _LicenseData = File.ReadAllText(Path.Combine(licDir, "mdlLicense.dat"))
    End Sub

End Class
