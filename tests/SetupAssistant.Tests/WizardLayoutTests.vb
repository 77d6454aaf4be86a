' Checks the setup assistant's layout by reflection. The page and assistant types are loaded by
' name from the program's assembly and created through their non-public constructors, and each
' control is reached by property name through Ctl.
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Layout: the company-details page puts each label in the row of the field it names, and the
''' assistant shows no stray page-title label and a plain Next caption.
''' </summary>
Public Class WizardLayoutTests
    Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly ProgramAssembly As Assembly = Assembly.Load("BELMEVEL")

    ''' <summary>
    ''' Ctl finds a control property of any access level via Flags. An unknown name makes
    ''' GetProperty return Nothing, so the call throws rather than yielding a null control.
    ''' </summary>
    Private Shared Function Ctl(ByVal owner As Object, ByVal name As String) As Control
        Return CType(owner.GetType().GetProperty(name, Flags).GetValue(owner, Nothing), Control)
    End Function

    <Fact>
    Public Sub CompanyDetailsLabelsSitBesideTheirFields()
        Dim page As Object = Activator.CreateInstance(ProgramAssembly.GetType("BELMEVEL.UI.Wizard.frmPage2"), True)
        Dim table As TableLayoutPanel = CType(Ctl(page, "TableLayoutPanel1"), TableLayoutPanel)
        For Each pair As String() In {({"Label4", "txtCompanyName"}), ({"Label7", "cboCountry"}), ({"lblState", "cboStateCode"}),
                                      ({"AutoLabel3", "txtLSTNo"}), ({"Label3", "txtMailingAddress2"}), ({"Label2", "dtApplicableFrom"})}
            Dim label As TableLayoutPanelCellPosition = table.GetPositionFromControl(Ctl(page, pair(0)))
            Dim field As TableLayoutPanelCellPosition = table.GetPositionFromControl(Ctl(page, pair(1)))
            ' One array comparison per pair checks {0, 1, label row} against {label column, field
            ' column, field row}, so a field at (1,3) passes only with its label at (0,3).
            Assert.Equal({0, 1, label.Row}, {label.Column, field.Column, field.Row})
        Next
        Assert.Equal("*Country:", Ctl(page, "Label7").Text)

        Using assistant As Form = CType(Activator.CreateInstance(ProgramAssembly.GetType("BELMEVEL.UI.Wizard.SetupAssistant"), True), Form)
            assistant.Show()
            Assert.True(Ctl(assistant, "pnlFill").Visible)
            Assert.False(Ctl(assistant, "lblPageTitle").Visible)
            Assert.Equal("Next >", Ctl(assistant, "ButtonNext").Text.Trim())
        End Using
    End Sub
End Class
