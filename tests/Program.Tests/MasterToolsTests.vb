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
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany("HomeCo", True)
        Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            main.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {New Message, Keys.Alt Or Keys.M})
            Dim list As ListView = main.MdiChildren.OfType(Of MasterForm)().Single().Controls.OfType(Of ListView)().Single()
            list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Others: Export").Selected = True
            GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
            Assert.Single(main.MdiChildren, Function(f) f.GetType().Name = "frmExportToExcel")
        Finally
            main.Hide()
            main.Dispose()
            Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
        End Try
    End Sub
End Class
