Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' New company: the setup assistant's pages keep what was entered, closing it after Finish
''' creates the company database on the database stand-in from Database/Company.sql and makes it
''' the company opened next, and the program's own login (CompanyCollection.OpenCompany) opens it.
''' The assistant and its pages are Friend to the program, so they are reached by reflection.
''' </summary>
<Collection("Database")>
Public Class NewCompanyTests
    Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    Private Shared ReadOnly ProgramAssembly As Assembly = Assembly.Load("BELMEVEL")

    Public Sub New(ByVal server As StandInServer)
        ' magSAPage keeps the pages' entries for the whole program: start each test without them.
        For Each f As FieldInfo In ProgramAssembly.GetType("BELMEVEL.UI.Wizard.magSAPage").GetFields(Flags)
            f.SetValue(Nothing, Nothing)
        Next
    End Sub

    Private Shared Function NewPage(ByVal name As String) As Object
        Return Activator.CreateInstance(ProgramAssembly.GetType("BELMEVEL.UI.Wizard." & name), True)
    End Function

    Private Shared Function Ctl(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetProperty(name, Flags).GetValue(owner, Nothing)
    End Function

    Private Shared Function Run(ByVal owner As Object, ByVal method As String) As Object
        Return owner.GetType().GetMethod(method, Flags).Invoke(owner, Nothing)
    End Function

    ''' <summary>
    ''' Fills the company details, periods, TCS and security pages, lets each keep its entries
    ''' (SaveData) and closes the assistant after Finish; True when it closed (the company was
    ''' created), False when it stayed open.
    ''' </summary>
    Private Shared Function Finish(ByVal company As String, ByVal security As String, ByVal password As String) As Boolean
        Dim details As Object = NewPage("frmPage2")
        CType(Ctl(details, "txtCompanyName"), Control).Text = company
        CType(Ctl(details, "txtMailingAddress2"), Control).Text = "1 Main Road" & vbCrLf & "Shivaji Nagar"
        CType(Ctl(details, "txtCity"), Control).Text = "Pune"
        CType(Ctl(details, "cboCountry"), Control).Text = "India"
        Run(details, "SaveData")

        Dim periods As Object = NewPage("frmPage3")
        CType(Ctl(periods, "dtBooks"), DevExpress.XtraEditors.DateEdit).DateTime = New Date(2026, 4, 1)
        CType(Ctl(periods, "dtFinancialEndDate"), DevExpress.XtraEditors.DateEdit).DateTime = New Date(2027, 3, 31)
        Run(periods, "SaveData")

        Dim tcs As Object = NewPage("frmPageTCSDetails")
        CType(Ctl(tcs, "chkTCS"), CheckBox).Checked = True
        CType(Ctl(tcs, "txtTaxAssessmentNumber"), Control).Text = "PNET12345A"
        Run(tcs, "SaveData")

        Dim securityPage As Object = NewPage("frmPageSecurity")
        CType(Ctl(securityPage, "RadioGroup1"), DevExpress.XtraEditors.RadioGroup).EditValue = security
        Dim passwordPage As Object = NewPage("frmPageSecurityPwd")
        CType(Ctl(passwordPage, "TextBox1"), Control).Text = password
        CType(Ctl(passwordPage, "TextBox2"), Control).Text = password

        Dim assistant As Object = Activator.CreateInstance(ProgramAssembly.GetType("BELMEVEL.UI.Wizard.SetupAssistant"), True)
        Dim body As Panel = CType(Ctl(assistant, "pnlFill"), Panel)
        body.Controls.Add(CType(securityPage, Control))
        body.Controls.Add(CType(passwordPage, Control))
        CType(assistant, Form).DialogResult = DialogResult.OK
        Dim closing As New System.ComponentModel.CancelEventArgs
        assistant.GetType().GetMethod("BaseSetupForm_Closing", Flags).Invoke(assistant, New Object() {assistant, closing})
        Return Not closing.Cancel
    End Function

    <Fact>
    Public Sub FinishCreatesTheCompanyItsOwnerLogsInto()
        Assert.True(Finish("Acme Traders", "Y", "secret"))

        Assert.Equal("Acme_Traders", DefaultMDBPath)
        Using companies As New CompanyCollection
            Assert.Equal(eOpenCompanyResult.eOCR_ACCESS_DENIED, companies.OpenCompany(DefaultMDBPath, True, "Admin", "wrong"))
            Assert.Equal(eOpenCompanyResult.eOCR_OPENED, companies.OpenCompany(DefaultMDBPath, True, "Admin", "secret"))
            Dim company As CompanyAccount = DirectCast(companies.Company, CompanyAccount)
            Assert.Equal("Acme Traders", company.Name)
            Assert.Equal("Shivaji Nagar", company.AddressTwo)
            Assert.Equal(0, company.UserID)
            Assert.Equal(eCountry.India, company.Features.Country)
            Assert.True(company.Features.IsTCSApplicable)
        End Using
        Assert.Equal("PNET12345A", LoadTCSDetails(Nothing).TaxAssessmentNumber)
        Dim period As DataTable = cDBMisc.GetDataTableSQL("SELECT FiscalPeriodID, StartDate, EndDate FROM tblAccountingPeriods")
        Assert.Equal(1, period.Rows.Count)
        Assert.Equal(New Date(2026, 4, 1), CDate(period.Rows(0)("StartDate")))
        Assert.Equal(New Date(2027, 3, 31), CDate(period.Rows(0)("EndDate")))
    End Sub

    <Fact>
    Public Sub WithoutSecurityTheOwnerHasNoPasswordWhateverWasTyped()
        Assert.True(Finish("Beta & Sons", "N", "typed"))

        Using companies As New CompanyCollection
            Assert.Equal(eOpenCompanyResult.eOCR_ACCESS_DENIED, companies.OpenCompany("Beta___Sons", True, "Admin", "typed"))
            Assert.Equal(eOpenCompanyResult.eOCR_OPENED, companies.OpenCompany("Beta___Sons", True, "Admin", ""))
        End Using
        Assert.Equal(0, CInt(cDBMisc.ExecuteQueryReturnField("SELECT Authentication FROM Users WHERE UserID = 0")))
    End Sub

    ''' <summary>Next leads from the first page through every page to the completion page, whose
    ''' Finish closes the assistant; the password page only when security is on.</summary>
    <Fact>
    Public Sub NextLeadsFromTheFirstPageToTheCompletionPage()
        Dim visited As New List(Of String)
        Dim page As String = "BELMEVEL.UI.Wizard.CompanySelect"
        Do While page <> "BELMEVEL.UI.Wizard.Completion"
            Dim t As Type = CType(ProgramAssembly.GetType("BELMEVEL.UI.Wizard.WizardPages").GetMethod("PageType", Flags).Invoke(Nothing, New Object() {page}), Type)
            Assert.NotNull(t)
            visited.Add(t.Name)
            Dim p As Object = Activator.CreateInstance(t, True)
            If visited.Last() = "frmPageSecurity" Then CType(Ctl(p, "RadioGroup1"), DevExpress.XtraEditors.RadioGroup).EditValue = "Y"
            page = CStr(Run(p, "NextPage"))
        Loop
        Assert.Equal({"CompanySelect", "frmPage2", "frmPage3", "frmPage4", "frmPageFBT", "frmPageTCSDetails", "frmPageSecurity", "frmPageSecurityPwd", "frmPageFinish"}, visited.ToArray())
    End Sub

    <Fact>
    Public Sub WithoutACompanyNameNoCompanyIsCreated()
        Assert.False(Finish("   ", "Y", "secret"))
    End Sub
End Class
