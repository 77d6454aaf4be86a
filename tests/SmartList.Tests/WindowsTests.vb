' WindowOpens builds each window type by reflection and checks that it shows, passing a loaded
' list only to BaseSmartList. The layout test puts a grid over a two-column table, changes one
' column's caption and hides the other, then saves the layout through frmTemplateName. It then
' reads the XML file back from the path LayoutFile derives from the list identifier and template
' name.
Imports System.IO
Imports System.Windows.Forms
Imports BELMEVEL.SmartList
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The smart-list windows open (designers, stand-ins and placeholder resources), and a grid
''' layout is saved as a named template.
''' </summary>
Public Class WindowsTests
    <Theory>
    <InlineData(GetType(BaseSmartList))>
    <InlineData(GetType(frmView))>
    <InlineData(GetType(frmTemplateName))>
    <InlineData(GetType(frmSmartListBase))>
    Public Sub WindowOpens(ByVal window As Type)
        ' The other window types get an empty argument array, so their parameterless constructors
        ' are used.
        Dim args As Object() = If(window Is GetType(BaseSmartList), {CObj(SmartListViewsTestsList())}, New Object() {})
        Using f = DirectCast(Activator.CreateInstance(window, args), Form)
            f.Show()
            Assert.True(f.Visible)
        End Using
    End Sub

    Private Shared Function SmartListViewsTestsList() As BELMEVEL.Reports.ISmartListReport
        Return BELMEVEL.Reports.SmartListViews.loadView("Brands")
    End Function

    <Fact>
    Public Sub GridLayoutIsSavedAsANamedTemplate()
        Dim dt As New DataTable
        dt.Columns.Add("Name")
        dt.Columns.Add("City")
        dt.Rows.Add("Acme", "Pune")
        Using grid As New GridControl, view As New GridView, host As New Form
            host.Controls.Add(grid)
            grid.MainView = view
            grid.DataSource = dt
            host.Show()
            view.Columns.ColumnByFieldName("City").Caption = "Town"
            view.Columns.ColumnByFieldName("Name").Visible = False
            ' The identifier and the name typed below together decide the file that LayoutFile
            ' finds afterwards.
            Using dlg As New frmTemplateName With {.UniqueIdentifier = "TEST-LIST", .GridView = view}
                dlg.Show()
                dlg.Controls.Find("TextEdit1", True).Single().Text = "Mine"
                DirectCast(dlg.Controls.Find("ButtonSave", True).Single(), Button).PerformClick()
                Assert.Equal(DialogResult.OK, dlg.DialogResult)
            End Using
        End Using
        Dim file = SharedSmartListFunctions.LayoutFile("TEST-LIST", "Mine")
        Dim x = Xml.Linq.XElement.Load(file)
        Dim cols = x.Elements("Column").ToList()
        ' Columns are written in the table's order, the hidden one included, with its Visible
        ' attribute set to "false".
        Assert.Equal({"Name", "City"}, cols.Select(Function(c) c.Attribute("FieldName").Value).ToArray())
        Assert.Equal("Town", cols(1).Attribute("Caption").Value)
        Assert.Equal("false", cols(0).Attribute("Visible").Value)
        ' The file is deleted so a later run starts without it.
        IO.File.Delete(file)
    End Sub
End Class
