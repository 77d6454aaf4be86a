Namespace UI.Wizard
    ''' <summary>
    ''' The setup assistant's first page: what the assistant is about to do (create a new
    ''' company), before the company's details.
    ''' </summary>
    Friend Class CompanySelect
        Inherits BaseSAPage
        Implements IWizardPage

        Public Sub New()
            Size = New Size(399, 309)
            Controls.Add(New Label With {.Dock = DockStyle.Fill, .Font = New Font("Tahoma", 9.0!),
                .Text = "This assistant creates a new company." & vbCrLf & vbCrLf &
                        "Enter the company's details, its accounting periods and tax details on the next pages, then choose Finish."})
        End Sub

        Public Overrides Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
            Return "Create a new company"
        End Function

        Public Overrides Function NextPage() As String Implements IWizardPage.NextPage
            Return PageNames(Pg2)
        End Function
    End Class
End Namespace
