Imports System.Net
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' O1 data sync: Tools > Data Sync > Server Mode registers the open company with the data-sync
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
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing Then Return
                               shown = CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                               f.Close()
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return shown
    End Function

    Private Shared Function MenuEntry(ByVal main As Form, ByVal ParamArray path() As String) As ToolStripMenuItem
        Dim items As ToolStripItemCollection = main.Controls.OfType(Of DevExpress.XtraBars.BarDockControl)().SelectMany(Function(d) d.Controls.OfType(Of MenuStrip)()).First().Items
        Dim entry As ToolStripMenuItem = Nothing
        For Each text As String In path
            entry = items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = text)
            items = entry.DropDownItems
        Next
        Return entry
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
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany("HomeCo", True)
        Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Assert.Equal("Home Co is not open on any server.", Message(Sub() MenuEntry(main, "&Tools", "Data Sync", "&Client Mode").PerformClick()))
            Assert.StartsWith("Registered: Home Co", Message(Sub() MenuEntry(main, "&Tools", "Data Sync", "&Server Mode").PerformClick()))
            Assert.StartsWith("Home Co is open on the server ", Message(Sub() MenuEntry(main, "&Tools", "Data Sync", "&Client Mode").PerformClick()))
        Finally
            main.Hide()
            main.Dispose()
            listener.Close()
            Singleton.BELMEVELInstance = Nothing
        End Try
    End Sub
End Class
