Namespace UI.Wizard
    ''' <summary>
    ''' The base of the setup assistant's pages: a panel the assistant docks in its body, with the
    ''' validation, one-time load and save steps the assistant runs before moving on.
    ''' </summary>
    Public Class BaseSAPage
        Inherits UserControl
        Implements IWizardPage

        ''' <summary>The assistant that shows this page (its Back/Next buttons).</summary>
        Protected Controller As IWizardController
        ''' <summary>The page Back returns to from pages that do not name one.</summary>
        Protected d_Previous_page As String
        ''' <summary>True once LoadPage has run for this page instance.</summary>
        Public PageLoaded As Boolean
        Public HelpKeyword As String
        Public LicenceContext As ActivationContext

        ''' <summary>The help topic of the page: its class name.</summary>
        Public ReadOnly Property AttachHelp() As String
            Get
                Return Me.GetType().Name
            End Get
        End Property

        ''' <summary>The control the assistant docks in its body: the page itself.</summary>
        Public ReadOnly Property PageControl() As Control Implements IWizardPage.PageControl
            Get
                Return Me
            End Get
        End Property

        ''' <summary>Hands the page the assistant that shows it.</summary>
        Public Sub Initialize(ByVal wizard As IWizardController) Implements IWizardPage.Initialize
            Controller = wizard
            frmWizard = TryCast(wizard, Form)
        End Sub

        Public Overridable Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
            Return Text
        End Function

        Public Overridable Function NextPage() As String Implements IWizardPage.NextPage
            Return ""
        End Function

        Public Overridable Function PreviousPage() As String Implements IWizardPage.PreviousPage
            Return d_Previous_page
        End Function

        Public Overridable Sub OnActivate() Implements IWizardPage.OnActivate
        End Sub

        ''' <summary>True when the page's entries allow moving on.</summary>
        Public Overridable Function ValidatePage() As Boolean
            Return True
        End Function

        ''' <summary>Applies the page's entries once; False stops the move.</summary>
        Public Overridable Function LoadPage() As Boolean
            PageLoaded = True
            Return True
        End Function

        ''' <summary>Keeps the page's entries for the company to be created.</summary>
        Public Overridable Sub SaveData()
        End Sub
    End Class
End Namespace
