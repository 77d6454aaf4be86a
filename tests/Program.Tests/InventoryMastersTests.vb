Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The inventory masters of 013 (MRP list, scenario, re-order levels, item attribute templates) on HomeCo.</summary>
<Collection("Company")>
Public Class InventoryMastersTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the master of window ID sWID from the masters gallery's factory; modal messages it shows are closed and kept in shown.</summary>
    Private Shared Function Open(ByVal main As MDIMain, ByVal sWID As String, ByVal shown As List(Of String)) As Form
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   shown.Add(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            Call New BELMEVEL.Masters.MasterFactory().Show(sWID)
            Application.DoEvents()
        Finally
            t.Stop()
        End Try
        Return main.ActiveMdiChild
    End Function

    Private Shared Function Field(ByVal screen As Form, ByVal name As String) As Object
        Return screen.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).GetValue(screen)
    End Function

    Private Shared Sub Press(ByVal screen As Form, ByVal keys As Keys)
        screen.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(screen, New Object() {New Message, keys})
    End Sub

    <Fact>
    Public Sub MRPListShowsEveryItemWithItsMRP()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Soap Bar')")
        Dim itemID As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Soap Bar'").Rows(0)(0))
        db.ExecuteWith("HomeCo", "INSERT INTO MRP (ItemId, MRP) VALUES (@p0, 42.5)", itemID)
        Dim main As MDIMain = MDIMain.DefInstance
        Dim shown As New List(Of String)
        Try
            main.Show()
            Dim list As Form = Open(main, WID.Masters.Inventory.MRPList, shown)
            Assert.Empty(shown)
            Dim rows As DataTable = CType(CType(Field(list, "grd"), Control).GetType().GetProperty("DataSource").GetValue(Field(list, "grd")), DataTable)
            Dim soap As DataRow = rows.Select("ItemName = 'Soap Bar'").Single()
            Assert.Equal(42.5D, CDec(soap("MRP")))
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ScenarioScreenSavesAScenarioWithItsIncludedVoucherTypes()
        db.Execute("HomeCo", "INSERT INTO tblPrimaryVoucherType (Primary_VoucherType, fkStatutoryID) VALUES ('Receipt', 1)")
        Dim receiptID As Integer = CInt(db.Query("HomeCo", "SELECT PkPrimaryID FROM tblPrimaryVoucherType WHERE Primary_VoucherType = 'Receipt'").Rows(0)(0))
        Dim main As MDIMain = MDIMain.DefInstance
        Dim shown As New List(Of String)
        Try
            main.Show()
            Dim screen As Form = Open(main, WID.Masters.Accounts.Scenarios, shown)
            Assert.Empty(shown)
            CType(Field(screen, "txt_Name"), Control).Text = "Plan 2027"
            CType(Field(screen, "lst_Include"), ListBox).Items.Add(New BELMEVEL.Masters.ListBoxItem("Receipt", receiptID))
            Press(screen, Keys.Control Or Keys.A)
            Dim saved As DataTable = db.Query("HomeCo", "SELECT PkScenarioID FROM tblScenario WHERE Name = 'Plan 2027'")
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal(1, db.Query("HomeCo", "SELECT * FROM tblScenario_Include WHERE fkScenarioID = " & CInt(saved.Rows(0)(0)) & " AND fkPrimaryID = " & receiptID).Rows.Count)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
