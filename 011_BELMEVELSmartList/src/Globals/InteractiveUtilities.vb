Namespace Global.InteractiveUtilities
    ''' <summary>
    ''' Who is working with the program.
    ''' </summary>
    Public NotInheritable Class InteractiveUtilities
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The user logged in to the open company, else the operating-system user.
        ''' </summary>
        Public Shared Function CurrentAssociateName() As String
            Dim company = BELMEVEL.CompanyAccount.CurrentCompany
            If company IsNot Nothing AndAlso Not String.IsNullOrEmpty(company.UserName) Then Return company.UserName
            Return Environment.UserName
        End Function
    End Class
End Namespace
