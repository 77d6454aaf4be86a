' Dialog that prefills the stored serial number, accepts only a 20-character serial, extends the
' licence with it, shows the licence message and user count, and saves the licence to the local
' registry.
Imports System.Math
Imports Microsoft.VisualBasic.DateAndTime

Friend Class dlgExtendedRegistration
    Private license As LicenseParam


    Public Sub New(ByVal lic As LicenseParam)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.license = lic
        'Add any initialization after the InitializeComponent() call
        If license.licStatus.ToLower.IndexOf("beta") >= 0 Then
            Me.Text = "Beta Registration"
        End If

    End Sub

    Private Sub dlgRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSerialNumber.Text = Me.license.data(GetLicense.SERIAL_NUMBER)
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click


        ' Any length other than 20 (an empty box included) warns and returns before the licence is
        ' touched.
        If txtSerialNumber.Text = "" Or txtSerialNumber.Text.Length <> 20 Then
            MsgBox("Serial Number of 20 characters is incorrect length.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.license.extendLicense(txtSerialNumber.Text)

        Dim msg As String = ""
        ' A case-insensitive "success" anywhere in the message adds the prefix; the message and
        ' user count are shown either way.
        If Me.license.data(GetLicense.LICENSE_MESSAGE).ToLower.IndexOf("success") >= 0 Then
            msg = "Successful registration! "
        End If

        msg = msg & Me.license.data(GetLicense.LICENSE_MESSAGE) & " with " & Me.license.data(GetLicense.USERS_ALLOWED) & " user(s)."

        ' This runs after every extension attempt, whatever the message says.
        Me.license.ExtractToLocalRegistry()

        MsgBox(msg, MsgBoxStyle.Information)

    End Sub

End Class
