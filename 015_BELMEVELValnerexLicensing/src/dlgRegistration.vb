' Runs the registration dialog that activates the program against a license web service. On load
' every detail field is enabled. When the dialog is opened to edit a registration, the saved
' serial number is restored and validated, and that check decides whether Register is offered.
' Register builds a machine fingerprint from the first public IPv4 address and the first MAC
' address, hashes it with SHA-256 and sends the Base64 text to the service. The returned license
' is written to mdlLicense.dat under licDir. Any failure in that exchange sets
' Application.clientExit and returns without a dialog result, while success closes the dialog with
' OK.
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.IO
Imports System.Text
Imports System.Management

Partial Friend Class dlgRegistration


    ''' <summary>
    ''' Set once by the constructor. When True, Load restores the stored serial number instead of
    ''' enabling Register outright.
    ''' </summary>
    Private editRegistration As Boolean

    Public Sub New(Optional ByVal loadRegistrationDetails As Boolean = False)

        editRegistration = loadRegistrationDetails

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub dlgRegistration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The details to register are entered here. Changing a registration opens on the saved
        ' serial number, and Register is offered once the serial number is valid.
        For Each field As Control In New Control() {txtName, txtOrganization, txtEMail, txtMobileNo, txtPhoneNo, txtCity, txtState, txtCountry, txtSerialNumber}
            field.Enabled = True
        Next
        If editRegistration Then
            ' Reads the value saved under the SERIAL_NUMBER name and falls back to an empty string
            ' when nothing has been stored.
            txtSerialNumber.Text = GetSetting("Valnerex", "License", GetLicense.SERIAL_NUMBER.ToString, "")
            ' Calling the validation handler directly applies the 16-character rule, so Register
            ' starts disabled when the saved serial is missing or malformed.
            txtSerialNumber_Validating(txtSerialNumber, New CancelEventArgs)
        Else
            cmdRegister.Enabled = True
        End If
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click

        Dim objIPs As Landevel.IPs = Landevel.IPs.GetMyIPs, currIP As String = String.Empty

        For Each objIP As Landevel.IP In objIPs

            ' Only the first public, non-IPv6 address is kept, because currIP is no longer empty
            ' after the first match.
            If currIP.Length = 0 _
            AndAlso objIP.IsPublic _
            AndAlso Not objIP.AddressType = Landevel.IPAddressType.IPv6 Then

                currIP = objIP.ToString

            End If

        Next

        Dim currMAC As String = String.Empty

        Dim mc As ManagementClass
        Dim IPs As ManagementObjectCollection
        Dim IP As ManagementObject

        Try
        mc = New ManagementClass("Win32_NetworkAdapterConfiguration")
        IPs = mc.GetInstances

        For Each IP In IPs
            ' WMI returns one instance per adapter configuration. Adapters without a MAC give
            ' Nothing, and the first non-null value wins.
            If currMAC.Length = 0 _
            AndAlso IP.Item("MacAddress") IsNot Nothing Then
                currMAC = IP.Item("MacAddress").ToString
            End If
            IP.Dispose()
        Next
        Catch ex As NotImplementedException
            ' No WMI under Mono: the first adapter's MAC, written as WMI writes it (00:1A:2B:...).
            currMAC = If((From nic In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces() Let mac = nic.GetPhysicalAddress().GetAddressBytes()
                          Where mac.Length > 0 Select String.Join(":", mac.Select(Function(b) b.ToString("X2")))).FirstOrDefault(), String.Empty)
        End Try

        Dim bytData(0) As Byte
        Dim currActiveSerial As String = String.Empty
        Dim enc As New System.Text.UnicodeEncoding

        ' The IP text is followed directly by the MAC text and encoded as UTF-16. An empty IP
        ' leaves the fingerprint depending on the MAC alone.
        bytData = enc.GetBytes(currIP & currMAC)

        Dim SHA256 As New System.Security.Cryptography.SHA256Managed
        Dim hashValue() As Byte = SHA256.ComputeHash(bytData)
        ' The 32-byte digest becomes a 44-character Base64 string, which is the value sent to the
        ' service.
        Dim DS As String = Convert.ToBase64String(hashValue)

        Application.waitCursor = True

        Dim objLocalServer As New LicenseLocalServer.WebService


        Try
            '' set timeout 15 seconds
            objLocalServer.Timeout = 15000

            bytData = objLocalServer.GetActivatedLicense(DS)

            '' save into file mdlLicense.dat
            Dim fsLic As New FileStream(licDir & "\mdlLicense.dat", FileMode.Create)
            Dim sw As StreamWriter = New StreamWriter(fsLic)

            ' The bytes are decoded as UTF-16 text, and the StreamWriter then re-encodes them with
            ' its default UTF-8. The file therefore holds characters rather than the raw payload.
            sw.Write(enc.GetString(bytData))
            sw.Close()

        Catch
            ' A Catch with no type receives every exception from the call or the file write.
            objLocalServer = Nothing
            Application.waitCursor = False

            MessageBox.Show("An error occured while trying to connect to license server." & ControlChars.NewLine & _
                            "It's possible that internet is disconnected or down or www.license-server.example license server has been shutdown temporarily." & ControlChars.NewLine & _
                            "Please contact your supplier for offline activation details." & ControlChars.NewLine & _
                            ControlChars.NewLine & GetApplicationTitle & " will now exit.", "License Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Application.clientExit = True
            Exit Sub
        Finally

        End Try

        Application.waitCursor = False

        Dim lNewLicenseManager As New LicenseManager

        ' Setting OK closes a modally shown dialog and reports success to its caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub txtSerialNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSerialNumber.Validating

        ' The trimmed text must be exactly 16 characters. For example, 16 characters padded with
        ' spaces pass, while 15 or 17 do not. The event is never cancelled, so focus can always
        ' leave the box.
        cmdRegister.Enabled = Len(Trim(Me.txtSerialNumber.Text.ToString)) = 16


    End Sub

    Private Sub txtEMail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEMail.Validating

    End Sub


End Class
