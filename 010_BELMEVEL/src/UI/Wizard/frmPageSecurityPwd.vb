Namespace UI.Wizard
''' <summary>
''' Password page. TextBox1 takes the new password and TextBox2 the re-entry, both masked with '*'.
''' </summary>
Friend Class frmPageSecurityPwd
    Implements IWizardPage

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Function NextPage() As String Implements IWizardPage.NextPage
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
        ' The re-entered password must match the new one.
        If TextBox1.Text <> TextBox2.Text Then
            MessageBox.Show("The passwords do not match.", Me.GetPageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox2.Focus()
            Return False
        End If
        Return True
    End Function

End Class
End Namespace
