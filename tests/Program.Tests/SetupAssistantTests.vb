' Drives the setup assistant the way a user would. The wizard form is created by reflection, its
' Next button is pressed by raising the protected click, and the second page's state, country and
' company name are filled in. After the assistant reaches its completion page and finishes, the
' new company's settings are read back through the shared database fixture. A timer closes any
' modal form, so a page that refuses to go on fails the test instead of blocking it. The finally
' block restores the global company database so later tests in the collection still see the home
' company.
Imports System.Reflection
Imports System.Data
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>New company: the setup assistant from its first page to Finish, as the start
''' screen's New Company opens it.</summary>
<Collection("Company")>
Public Class NewCompanyTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Finds the button anywhere in the control tree and calls Control.OnClick directly, which
    ''' raises Click without the form being clicked on screen.
    ''' </summary>
    Private Shared Sub ClickNext(ByVal wizard As Form)
        Dim b As Control = wizard.Controls.Find("ButtonNext", True).First()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub AStateFromTheListLetsTheAssistantGoOnAndFinishCreatesTheCompany()
        Dim t As Type = GetType(MDIMain).Assembly.GetType("BELMEVEL.UI.Wizard.SetupAssistant")
        ' The type is looked up by name rather than referenced, so it is created with nonpublic
        ' constructors allowed.
        Dim wizard As Form = CType(Activator.CreateInstance(t, True), Form)
        ' A page that refuses to go on shows a message box: close it, so the test fails instead of waiting.
        Dim guard As New Timer With {.Interval = 500}
        AddHandler guard.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.Close())
        Try
            guard.Start()
            wizard.Show()
            ClickNext(wizard)
            Dim state As ComboBox = CType(wizard.Controls.Find("cboStateCode", True).First(), ComboBox)
            state.SelectedIndex = state.FindStringExact("Maharashtra")
            wizard.Controls.Find("cboCountry", True).First().Text = "India"
            wizard.Controls.Find("txtCompanyName", True).First().Text = "Deccan Traders"
            ClickNext(wizard)
            ' wizard.Tag holds the page currently shown, so its type name tells which page the
            ' Next press reached.
            Assert.Equal("frmPage3", wizard.Tag.GetType().Name)

            ' Six more presses must pass through the remaining pages to the completion page; the
            ' press after the check finishes the assistant.
            For i As Integer = 1 To 6
                ClickNext(wizard)
            Next
            Assert.Equal("Completion", wizard.Tag.GetType().Name)
            ClickNext(wizard)
            wizard.Close()

            ' The company's database is named with an underscore in place of the space, which the
            ' DefaultMDBPath assertion also expects.
            Dim company As DataTable = db.Query("Deccan_Traders", "SELECT Name, StateCode, Country FROM CompanyFeatures")
            Assert.Equal("Deccan Traders", company.Rows(0)("Name"))
            Assert.Equal(27, CInt(company.Rows(0)("StateCode")))
            Assert.Equal(CInt(eCountry.India), CInt(company.Rows(0)("Country")))
            Assert.Equal("Deccan_Traders", DefaultMDBPath)
        Finally
            guard.Dispose()
            wizard.Dispose()
            gCompany.Database = "HomeCo"
        End Try
    End Sub
End Class
