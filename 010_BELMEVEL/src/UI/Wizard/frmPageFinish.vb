Namespace UI.Wizard
''' <summary>
''' Closing page of the wizard.
''' </summary>
Friend Class frmPageFinish
    Implements IWizardPage

    ''' <summary>
    ''' Controls exist only after InitializeComponent, so setup code goes below that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Function NextPage() As String Implements IWizardPage.NextPage
        Return "BELMEVEL.UI.Wizard.Completion"

    End Function

    Public Function PreviousPage() As String Implements IWizardPage.PreviousPage
        ' Back navigation goes to whatever d_Previous_page holds.
        Return d_Previous_page
    End Function

    Public Sub OnActivate() Implements IWizardPage.OnActivate

    End Sub

    Public Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
        Return "Finish"
    End Function

    Public Overrides Function ValidatePage() As Boolean
        Return True
    End Function

End Class
End Namespace
