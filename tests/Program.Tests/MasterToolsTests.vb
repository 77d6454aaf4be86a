' Checks that the masters gallery, opened with Alt+M, opens exactly one Excel export screen in the
' main window from its Others: Export entry.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The master tools the masters gallery opens on the open company.</summary>
<Collection("Company")>
Public Class MasterToolsTests
    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
    End Sub

    <Fact>
    Public Sub MastersGalleryExportEntryOpensTheExcelExportScreenInTheMainWindow()
        WithMain(Sub(main)
                     OpenGalleryEntry(Of MasterForm)(main, Keys.Alt Or Keys.M, "Others: Export")
                     Assert.Single(main.MdiChildren, Function(f) f.GetType().Name = "frmExportToExcel")
                 End Sub)
    End Sub
End Class
