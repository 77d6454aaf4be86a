Namespace UI.Wizard
''' <summary>
''' Asks whether to enable security. RadioGroup1 holds "Y" or "N" and starts at "N".
''' </summary>
Friend Class frmPageSecurity
    Implements IWizardPage

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Function NextPage() As String Implements IWizardPage.NextPage
        ' The password page only when security is enabled.
        If CStr(RadioGroup1.EditValue) = "Y" Then Return "BELMEVEL.UI.Wizard.frmPageSecurityPwd"
        Return "BELMEVEL.UI.Wizard.frmPageFinish"

    End Function

    Public Function PreviousPage() As String Implements IWizardPage.PreviousPage
        ' Back navigation goes to whatever d_Previous_page holds.
        Return d_Previous_page
    End Function

    Public Sub OnActivate() Implements IWizardPage.OnActivate

    End Sub

    Public Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
        Return "Security Settings"
    End Function

    Public Overrides Function ValidatePage() As Boolean
        Return True
    End Function

End Class
End Namespace
