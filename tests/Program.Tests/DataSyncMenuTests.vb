Imports System.Net
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' Data sync: Tools > Data Sync > Server Mode registers the open company with the data-sync
''' service (stubs/DataSyncService), and Client Mode then finds it open on this machine.
''' </summary>
<Collection("Company")>
Public Class DataSyncMenuTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Runs action and closes the message box it shows; returns its text.</summary>
    Private Shared Function Message(ByVal action As Action) As String
        Dim shown As String = Nothing
        Answering(Sub(f)
                      shown = CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                      f.Close()
                  End Sub, action)
        Return shown
    End Function

    <Fact>
    Public Sub ServerModeRegistersTheCompanyAndClientModeFindsItOpen()
        ' The service's address is the data-sync part's setting: here a free port of this machine.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim settings As System.Configuration.ApplicationSettingsBase = CType(GetType(BELMEVEL.DataSync.frmSyncLocalData).Assembly.GetType("BELMEVEL.DataSync.My.MySettings").GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)
        settings("DataSync_BELMEVELLorvetiaWebService_Service") = "http://127.0.0.1:" & port & "/Service.asmx"
        Dim listener As HttpListener = DataSyncService.Program.Start(port, New DataSyncService.CompanyRegistry)
        db.Execute("HomeCo", "UPDATE CompanyFeatures SET UID = 'HOMECO-UID', Name = 'Home Co'")
        Try
            WithMain(Sub(main)
                         Assert.Equal("Home Co is not open on any server.", Message(Sub() MenuEntry(main, "&Tools", "Data Sync", "&Client Mode").PerformClick()))
                         Assert.StartsWith("Registered: Home Co", Message(Sub() MenuEntry(main, "&Tools", "Data Sync", "&Server Mode").PerformClick()))
                         Assert.StartsWith("Home Co is open on the server ", Message(Sub() MenuEntry(main, "&Tools", "Data Sync", "&Client Mode").PerformClick()))
                     End Sub)
        Finally
            listener.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClientSettingsKeepTheirRowsThroughSerialization()
        ' The XML form carries the schema; read back through the binary formatter and the XML serializer.
        Dim settings As BELMEVEL.DataSync.ClientSettingsDataset = PayrollTests.Filled(New BELMEVEL.DataSync.ClientSettingsDataset)
        Assert.Equal(PayrollTests.Rows(settings), PayrollTests.Rows(PayrollTests.RoundTrip(settings)))
        Assert.Equal(PayrollTests.Rows(settings), PayrollTests.Rows(PayrollTests.XmlRoundTrip(settings)))
    End Sub
End Class
