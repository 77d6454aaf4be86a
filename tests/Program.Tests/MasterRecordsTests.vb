Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' The masters M1-M16 (013) opened from the masters gallery's factory on the company database HomeCo:
''' each creates two records, alters one, deletes the other and refuses an empty name.
''' </summary>
<Collection("Company")>
Public Class MasterRecordsTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the master of window sWID in the main window and hands its screen to use.</summary>
    Private Shared Sub OnMaster(ByVal sWID As String, ByVal use As Action(Of Form))
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(sWID)
            Dim t As Type = BELMEVEL.Masters.MasterFactory.GetFormType(sWID)
            Dim f As Form = main.MdiChildren.Single(Function(x) x.GetType() Is t)
            Application.DoEvents()
            use(f)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    ''' <summary>Presses keys on f, answering Yes to every question it asks meanwhile.</summary>
    Private Shared Sub PressYes(ByVal f As Form, ByVal keys As Keys)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim q As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                               If q IsNot Nothing Then q.DialogResult = DialogResult.Yes
                           End Sub
        t.Start()
        Try
            Press(f, keys)
        Finally
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' On the master of sWID: Alt+C, name "X One" (X the screen's class) in the box nameBox, fill, Ctrl+A;
    ''' renamed "X One Mk2", Ctrl+A (the same row); Alt+C, "X Two", Ctrl+A; Alt+D (deleted); Alt+C, an
    ''' empty name, Ctrl+A (no row). Checks table's rows (nameColumn) at each step.
    ''' </summary>
    Private Sub CreateAlterDeleteRefuse(ByVal sWID As String, ByVal nameBox As String, ByVal table As String, ByVal key As String, Optional ByVal nameColumn As String = "Name", Optional ByVal fill As Action(Of Form) = Nothing)
        Dim named As Func(Of String, DataRowCollection) = Function(n) db.Query("HomeCo", "SELECT " & key & " FROM " & table & " WHERE " & nameColumn & " = '" & n & "'").Rows
        Dim count As Func(Of Integer) = Function() CInt(db.Query("HomeCo", "SELECT COUNT(*) FROM " & table).Rows(0)(0))
        OnMaster(sWID, Sub(f)
                           Dim x As String = f.GetType().Name
                           Dim name As Control = CType(Field(f, nameBox), Control)
                           Press(f, Keys.Alt Or Keys.C)
                           name.Text = x & " One"
                           If fill IsNot Nothing Then fill(f)
                           Press(f, Keys.Control Or Keys.A)
                           Assert.Equal(1, named(x & " One").Count)
                           Dim id As Object = named(x & " One")(0)(0)

                           name.Text = x & " One Mk2"
                           Press(f, Keys.Control Or Keys.A)
                           Assert.Equal(0, named(x & " One").Count)
                           Assert.Equal(id, named(x & " One Mk2").Cast(Of DataRow)().Single()(0))

                           Press(f, Keys.Alt Or Keys.C)
                           Assert.Equal("", name.Text)
                           name.Text = x & " Two"
                           If fill IsNot Nothing Then fill(f)
                           Press(f, Keys.Control Or Keys.A)
                           Assert.Equal(1, named(x & " Two").Count)
                           PressYes(f, Keys.Alt Or Keys.D)
                           Assert.Equal(0, named(x & " Two").Count)
                           Assert.Equal(1, named(x & " One Mk2").Count)

                           Press(f, Keys.Alt Or Keys.C)
                           Dim before As Integer = count()
                           name.Text = ""
                           Press(f, Keys.Control Or Keys.A)
                           Assert.Equal(before, count())
                       End Sub)
    End Sub

    <Fact>
    Public Sub LedgerScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Accounts.Ledger, "txtName", "LEDGER", "ID")
    End Sub

    <Fact>
    Public Sub StockItemScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Inventory.StockItems, "txtName", "tblStockItem", "ID")
    End Sub

    <Fact>
    Public Sub ProjectScreenCreatesAltersDeletesAndRefusesAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Accounts.Project, "txtName", "Project", "ID")
    End Sub

    <Fact>
    Public Sub StatutoryMastersCreateAlterDeleteAndRefuseAnEmptyName()
        CreateAlterDeleteRefuse(WID.Masters.Statutory.TCSNatureOfGoods, "txtName", "NatureOfGoods", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.TDSNatureOfPymts, "txtName", "NatureOfPayments", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.ServiceCategory, "txtName", "ServiceTaxCategory", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.DeducteeTypes, "txtName", "DeducteeType", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.FBTAssesseeType, "txtName", "FBTAssesseeType", "ID")
        CreateAlterDeleteRefuse(WID.Masters.Statutory.FBTCategory, "txtName", "FBTCategory", "ID",
                                fill:=Sub(f)
                                          Dim grd As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                          grd(2, 1).Text = "Employees"
                                          grd(2, 3).Text = "20"
                                      End Sub)
        Assert.Equal("20", db.Query("HomeCo", "SELECT r.EligiblePercentage FROM FBTCategoryRate r, FBTCategory c WHERE r.MasterID = c.ID AND c.Name = 'frmFBTCategory One Mk2' AND r.AssesseeCategory = 'Employees'").Rows.Cast(Of DataRow)().Single()(0))
    End Sub
End Class
