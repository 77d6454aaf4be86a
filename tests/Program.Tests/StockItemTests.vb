' Drives the stock item screen end to end: the main window is shown, the screen is opened through
' the master factory, Alt+C starts a new item, name and part number are typed into controls
' fetched by reflection, and Ctrl+A saves. The test then expects exactly one tblStockItem row
' carrying both values.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The stock item screen (013 frmStkItem) on the company database HomeCo.</summary>
<Collection("Company")>
Public Class StockItemTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub StockItemScreenSavesANewItemRow()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.Inventory.StockItems)
            Dim item As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmStkItem")
            Dim press As MethodInfo = item.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
            press.Invoke(item, New Object() {New Message, Keys.Alt Or Keys.C})
            ' The controls are non-public properties declared on the form's own type, hence
            ' DeclaredOnly with NonPublic.
            Dim field As Func(Of String, Control) = Function(n) CType(item.GetType().GetProperty(n, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).GetValue(item), Control)
            field("txtName").Text = "Steel Rod"
            field("txtPartNo").Text = "SR-8"
            press.Invoke(item, New Object() {New Message, Keys.Control Or Keys.A})
            Assert.Equal(1, db.Query("HomeCo", "SELECT ID FROM tblStockItem WHERE Name = 'Steel Rod' AND Partnumber = 'SR-8'").Rows.Count)
        Finally
            ' The main window is hidden and disposed even when an assertion fails.
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
