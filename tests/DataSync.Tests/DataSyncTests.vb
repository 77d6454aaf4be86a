' Exercises local data synchronisation in four ways: the sync form's handler copying a source
' folder into a destination, the same handler with no source folder, repeated SyncLocalData runs
' copying only changed files, and a company registered with a service started on a local port. The
' file tests work in fresh temporary folders from NewFolder and set source and destination on the
' shared GlobalProperties instance that the code under test reads. The form's private click
' handler is reached through reflection instead of showing the form.
Imports System.IO
Imports System.Reflection
Imports BELMEVEL.DataSync
Imports BELMEVEL.DataSync.DBSync
Imports Xunit

Public Class DataSyncTests

    Private Shared Function NewFolder() As String
        ' A GUID in the folder name keeps each test's folders separate, so files from one test
        ' never count in another.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "datasync-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    <Fact>
    Public Sub SynchronizeCopiesTheServerDataAndClosesTheOpenCompanies()
        Dim source As String = NewFolder(), destination As String = NewFolder()
        ' The common file sits in a Common subfolder and the company file at the top, and both
        ' must end up at the same relative paths in the destination.
        Directory.CreateDirectory(Path.Combine(source, "Common"))
        File.WriteAllText(Path.Combine(source, "Common", "BELMEVEL.DB"), "common")
        File.WriteAllText(Path.Combine(source, "Company1.DB"), "company")
        GlobalProperties.Instance.SourceDBsFolderPath = source
        GlobalProperties.Instance.DestinationDBsFolderPath = destination
        ' The database explorer's company grid gets one row for the company file, and the handler
        ' is expected to empty it.
        Dim grid As FileGrid = WinApplication.Instance.DBExplorer.gdCompanies
        grid.Columns.Add("File", "File")
        grid.Rows.Add("Company1.DB")
        Dim form As New frmSyncLocalData

        ' btnSynchronize_Click is private, so it is found with NonPublic instance binding and
        ' called with a null sender and empty event arguments, as a click would call it.
        form.GetType().GetMethod("btnSynchronize_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {Nothing, EventArgs.Empty})

        Assert.Equal("common", File.ReadAllText(Path.Combine(destination, "Common", "BELMEVEL.DB")))
        Assert.Equal("company", File.ReadAllText(Path.Combine(destination, "Company1.DB")))
        ' No rows left means the open companies were closed; OK is the result the form ends with.
        Assert.Equal(0, grid.RowCount)
        Assert.Equal(Windows.Forms.DialogResult.OK, form.DialogResult)
    End Sub

    <Fact>
    Public Sub SynchronizeWithNoSourceClosesTheProgressWindowAndSaysSo()
        GlobalProperties.Instance.SourceDBsFolderPath = Nothing
        GlobalProperties.Instance.DestinationDBsFolderPath = NewFolder()
        Dim form As New frmSyncLocalData
        Dim shown As String = Nothing
        ' The handler shows a modal message box that blocks this thread; a Windows Forms timer
        ' still ticks inside that box's message loop, so its Tick can read the text and close the
        ' box.
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' The last modal form open is taken as the message box; until one
                               ' appears, Tick returns and tries again on the next interval.
                               Dim box As Windows.Forms.Form = Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().LastOrDefault(Function(f) f.Modal)
                               If box Is Nothing Then Return
                               ' The box's text is read from its private msgbox_text field.
                               shown = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                               box.Close()
                           End Sub
        t.Start()

        form.GetType().GetMethod("btnSynchronize_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {Nothing, EventArgs.Empty})
        ' Disposed once the handler returns, so the timer stops firing.
        t.Dispose()

        Assert.Equal("Selected folder does not contain data.", shown)
        ' No frmProgressStatus remains open, so the progress window was closed on this failure
        ' path too.
        Assert.False(Windows.Forms.Application.OpenForms.OfType(Of frmProgressStatus)().Any())
    End Sub

    <Fact>
    Public Sub SyncCopiesOnlyChangedFiles()
        Dim source As String = NewFolder(), destination As String = NewFolder()
        File.WriteAllText(Path.Combine(source, "A.DB"), "a")
        File.WriteAllText(Path.Combine(source, "B.DB"), "b")
        GlobalProperties.Instance.SourceDBsFolderPath = source
        GlobalProperties.Instance.DestinationDBsFolderPath = destination
        Dim sync As New SyncLocalData
        sync.Run(True)
        File.WriteAllText(Path.Combine(source, "B.DB"), "b2")

        ' The first run copies both files; after B.DB is rewritten, the second run should copy
        ' only that file.
        sync.Run(True)

        ' FilesCopied is 1 after two runs, so it counts the last run alone, not the 3 copies of
        ' both runs.
        Assert.Equal(1, sync.FilesCopied)
        Assert.Equal("b2", File.ReadAllText(Path.Combine(destination, "B.DB")))
    End Sub

    <Fact>
    Public Sub ACompanyRegisteredOnTheServerIsOpenThere()
        ' Starts the listener on port 8731 with a new CompanyRegistry, and the web service client
        ' below talks to it.
        Dim listener = DataSyncService.Program.Start(8731, New DataSyncService.CompanyRegistry)
        Try
            Dim service As New BELMEVELLorvetiaWebService.Service

            ' Before registration, the lookup by company name and second key reports the company
            ' as not open.
            Assert.False(service.IsCompanyOpenOnServer("COMPANY-1", "12"))
            service.RegisterCompanyOnServer("192.168.1.20", "COMPANY-1", "12")

            Assert.True(service.IsCompanyOpenOnServer("COMPANY-1", "12"))
            ' The lookup returns the same address that was registered for that name and key.
            Assert.Equal("192.168.1.20", service.GetIPAddressOfServerHavingSpecifiedCompanyOpen("COMPANY-1", "12"))
        Finally
            ' Closed in Finally so the port is released even when an assertion fails.
            listener.Close()
        End Try
    End Sub

End Class
