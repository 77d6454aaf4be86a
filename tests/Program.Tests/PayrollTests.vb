Imports System.Reflection

''' <summary>The payroll screens on the open company (the "Company" fixture).</summary>
<Collection("Company")>
Public Class PayrollTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub DesignationMasterSavesTheDesignationAsARow()
        Dim t As Type = Type.GetType("BELMEVEL.Payroll.frmDesignationMaster, BELMEVEL.Payroll", True)
        ' The messages the screen shows are answered (closed) and kept.
        Dim shown As New List(Of String)
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                        shown.Add(f.Text)
                                        f.Close()
                                    Next
                                End Sub
        closer.Start()
        Using screen As Form = CType(Activator.CreateInstance(t, True), Form)
            screen.Show()
            Application.DoEvents()
            CType(t.GetProperty("TxtName", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(screen), Control).Text = "Site Engineer"
            CType(screen, BELMEVEL.IDataEntry).Save()
            closer.Stop()
        End Using
        Assert.Equal("Designation Master", shown.First())
        Assert.Equal(1, db.Query("HomeCo", "SELECT DesignationID FROM Designation WHERE Designation = 'Site Engineer'").Rows.Count)
    End Sub
End Class
