Public Class dlgLicenseBackup

    ''' <summary>
    ''' Unlike dlgExtendedRegistration, this form takes no LicenseParam when it is constructed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
