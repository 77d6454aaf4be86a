' Drives the setup assistant's pages by reflection to enter a company's details and tax settings,
' then finishes the assistant so the company is created. It then opens that company and opens the
' assistant again over it to check that the values come back and that an alteration is stored.
' Page creates a page and, given an assistant, hosts it in that assistant's pnlFill panel. Keep
' calls a page's SaveData and Finish runs the assistant's closing handler as though OK had been
' pressed. magSAPage's shared fields are cleared first, because the pages' saved entries are kept
' there.
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Tax settings: the assistant's pages fill the service tax (from the excise registration),
''' FBT and TCS details of a new company, the company loads them back, and the assistant opened
''' over the company (Tools > Server > Company Settings) shows them and stores what was altered.
''' </summary>
<Collection("Database")>
Public Class CompanySettingsTests
    ''' <summary>
    ''' Public and non-public, instance and static, so the same flags reach Friend members and
    ''' magSAPage's shared fields.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    Private Shared ReadOnly ProgramAssembly As Assembly = Assembly.Load("BELMEVEL")
    Private Shared ReadOnly Pages As Type = ProgramAssembly.GetType("BELMEVEL.UI.Wizard.magSAPage")

    ''' <summary>
    ''' Every field of magSAPage is reset to Nothing before each test, so entries saved by pages in
    ''' an earlier test can't leak in.
    ''' </summary>
    Public Sub New(ByVal server As StandInServer)
        For Each f As FieldInfo In Pages.GetFields(Flags)
            f.SetValue(Nothing, Nothing)
        Next
    End Sub

    Private Shared Function Page(ByVal name As String, ByVal assistant As Form) As Control
        ' True lets Activator use a non-public constructor.
        Dim p As Control = CType(Activator.CreateInstance(ProgramAssembly.GetType("BELMEVEL.UI.Wizard." & name), True), Control)
        ' Without an assistant the page stands alone, which is enough for SaveData; with one it
        ' sits inside that assistant's panel.
        If assistant IsNot Nothing Then CType(Ctl(assistant, "pnlFill"), Panel).Controls.Add(p)
        Return p
    End Function

    Private Shared Function Ctl(ByVal owner As Object, ByVal name As String) As Control
        ' Designer controls are read through GetProperty, since VB exposes WithEvents fields as
        ' properties.
        Return CType(owner.GetType().GetProperty(name, Flags).GetValue(owner, Nothing), Control)
    End Function

    Private Shared Sub Keep(ByVal p As Control)
        p.GetType().GetMethod("SaveData", Flags).Invoke(p, Nothing)
    End Sub

    Private Shared Sub Finish(ByVal assistant As Form)
        ' DialogResult is set to OK first, as when Finish is pressed; Cancel left False means the
        ' handler let the assistant close.
        assistant.DialogResult = DialogResult.OK
        Dim closing As New System.ComponentModel.CancelEventArgs
        ' The handler is invoked directly instead of calling Close, so the form never has to be
        ' shown.
        assistant.GetType().GetMethod("BaseSetupForm_Closing", Flags).Invoke(assistant, New Object() {assistant, closing})
        Assert.False(closing.Cancel)
    End Sub

    <Fact>
    Public Sub TaxSettingsEnteredInTheAssistantLoadBackAndCanBeAltered()
        Dim details As Control = Page("frmPage2", Nothing)
        Ctl(details, "txtCompanyName").Text = "Gamma Tax Co"
        Ctl(details, "txtVATTinNo").Text = "27110000111V"
        Ctl(details, "txtVATTINComposition").Text = "27110000222C"
        Keep(details)
        Dim excise As Control = Page("frmPage4", Nothing)
        ' Ticking CheckBox1 and filling the registration number and range supplies what the
        ' company later loads as its service tax details.
        CType(Ctl(excise, "CheckBox1"), CheckBox).Checked = True
        Ctl(excise, "TextBoxCRegNo").Text = "CR-42"
        Ctl(excise, "TextBoxRange").Text = "R-3"
        Keep(excise)
        Dim fbt As Control = Page("frmPageFBT", Nothing)
        CType(Ctl(fbt, "chkFBT"), CheckBox).Checked = True
        ' Items 0 and 1 are chosen, which the company must load back as Employer and Company.
        CType(Ctl(fbt, "cboAssesseeType"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = 0
        CType(Ctl(fbt, "cboAssesseeCategory"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = 1
        Keep(fbt)
        Dim tcs As Control = Page("frmPageTCSDetails", Nothing)
        CType(Ctl(tcs, "chkTCS"), CheckBox).Checked = True
        Ctl(tcs, "txtIncomeTaxCircle").Text = "Circle 9"
        Keep(tcs)
        ' The completion page reads the service tax back from the pages.
        Pages.GetField("SaveSTDetails", Flags).SetValue(Nothing, Pages.GetMethod("serviceTax", Flags).Invoke(Nothing, Nothing))
        ' Built without arguments, the assistant creates a new company from the pages' saved
        ' entries.
        Using assistant As Form = CType(Activator.CreateInstance(ProgramAssembly.GetType("BELMEVEL.UI.Wizard.SetupAssistant"), True), Form)
            Finish(assistant)
        End Using

        Using companies As New CompanyCollection
            ' "Gamma Tax Co" is opened as "Gamma_Tax_Co": the spaces become underscores.
            Assert.Equal(eOpenCompanyResult.eOCR_OPENED, companies.OpenCompany("Gamma_Tax_Co", True, "Admin", ""))
            ' The singleton is set only for this block and reset in Finally, so later tests never
            ' find this company.
            Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
            Try
                Dim company As ICompanyAccount = companies.Company
                ' Service tax values come from the excise page, the FBT values from the FBT page
                ' and the circle from the TCS page.
                Assert.Equal({"CR-42", "R-3", "Employer", "Company", "Circle 9"}, {company.ServiceTaxDetails.RegistrationNo, company.ServiceTaxDetails.RangeCode, company.FBTDetails.AssesseeType, company.FBTDetails.AssesseeCategory, company.TCSDetails.IncomeTaxCircle})

                Dim alter As Type = ProgramAssembly.GetType("BELMEVEL.UI.Wizard.SetupAssistant")
                ' The five-argument constructor opens the assistant over the existing company's
                ' features and tax details.
                Using assistant As Form = CType(Activator.CreateInstance(alter, Flags, Nothing, New Object() {company.Features, company.TCSDetails, company.ServiceTaxDetails, company.FBTDetails, Nothing}, Nothing), Form)
                    assistant.Show()
                    ' The VAT TINs show back, each under its own label.
                    Dim detailsPage As Control = Page("frmPage2", assistant)
                    Dim table As TableLayoutPanel = CType(Ctl(detailsPage, "TableLayoutPanel1"), TableLayoutPanel)
                    Assert.Equal({"27110000111V", "27110000222C"}, {Ctl(detailsPage, "txtVATTinNo").Text, Ctl(detailsPage, "txtVATTINComposition").Text})
                    ' GetRow finds each text box's row, and column 0 of that row holds its label;
                    ' the first label carries a mnemonic "&".
                    Assert.Equal({"&VAT TIN:", "VAT TIN (composition):"}, {"txtVATTinNo", "txtVATTINComposition"}.Select(Function(n) table.GetControlFromPosition(0, table.GetRow(Ctl(detailsPage, n))).Text).ToArray())
                    Dim tcsPage As Control = Page("frmPageTCSDetails", assistant)
                    Assert.Equal("Circle 9", Ctl(tcsPage, "txtIncomeTaxCircle").Text)
                    Ctl(tcsPage, "txtIncomeTaxCircle").Text = "Circle 11"
                    ' Only the TCS page is kept, changing the circle from 9 to 11.
                    Keep(tcsPage)
                    Finish(assistant)
                End Using
                ' The circle changes while the name and registration number stay, so finishing
                ' stored the alteration without losing the rest.
                Assert.Equal({"Circle 11", "Gamma Tax Co", "CR-42"}, {company.TCSDetails.IncomeTaxCircle, company.Features.Name, company.ServiceTaxDetails.RegistrationNo})
            Finally
                Singleton.BELMEVELInstance = Nothing
            End Try
        End Using
    End Sub
End Class
