Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Valnerex.Licensing
Imports Xunit

''' <summary>
''' The licensing dialogs as Tools > Licensing opens them (same class as RegistrationTests,
''' whose licence server stand-in they share): Change Registration offers its fields and, for a
''' 16-character serial number, Register, which reaches the server and shows the refusal; the
''' licence backup dialog checks the licence and closes.
''' </summary>
Partial Public Class RegistrationTests

    ''' <summary>The licence server stand-in on a free port of this machine, which the licensing part's setting then names.</summary>
    Private Shared Function StartServer() As Net.HttpListener
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim settings As System.Configuration.ApplicationSettingsBase = CType(GetType(LicenseParam).Assembly.GetType("BELMEVEL.Valnerex.Licensing.My.MySettings").GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)
        settings("Valnerex_Licensing_LicenseLocalServer_WebService") = "http://127.0.0.1:" & port & "/License.asmx"
        Return LicenseServer.Program.Start(port)
    End Function

    Private Shared Function Member(ByVal owner As Object, ByVal name As String) As Control
        Return CType(owner.GetType().GetProperty(name, Flags).GetValue(owner), Control)
    End Function

    <Fact>
    Public Sub ChangeRegistrationOffersRegisterForASixteenCharacterSerialAndShowsTheRefusal()
        Using dialog = CType(Activator.CreateInstance(Licensing.GetType("BELMEVEL.Valnerex.Licensing.dlgRegistration"), Flags, Nothing, New Object() {True}, Nothing), Form)
            dialog.Show()
            Dim serial As Control = Member(dialog, "txtSerialNumber"), register As Button = CType(Member(dialog, "cmdRegister"), Button)
            Assert.True(Member(dialog, "txtName").Enabled AndAlso Member(dialog, "txtEMail").Enabled AndAlso serial.Enabled)
            serial.Text = "ABCD1234EFGH567"
            GetType(Control).GetMethod("OnValidating", Flags).Invoke(serial, New Object() {New System.ComponentModel.CancelEventArgs})
            Assert.False(register.Enabled)
            serial.Text = "ABCD1234EFGH5678"
            GetType(Control).GetMethod("OnValidating", Flags).Invoke(serial, New Object() {New System.ComponentModel.CancelEventArgs})

            Dim shown As String = AnswerMessageBox(Sub() register.PerformClick())

            Assert.StartsWith("License Information|An error occured while trying to connect to license server.", shown)
        End Using
    End Sub

    <Fact>
    Public Sub LicenceBackupChecksTheLicenceAndCloses()
        Using dialog As New dlgLicenseBackup
            Dim timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       CType(Member(dialog, "Button1"), Button).PerformClick()
                                       CType(Member(dialog, "cmdClose"), Button).PerformClick()
                                   End Sub
            timer.Start()

            Assert.Equal(DialogResult.Cancel, dialog.ShowDialog())
            Assert.Contains("Licence file:", Member(dialog, "TextBox1").Text)
        End Using
    End Sub

End Class
