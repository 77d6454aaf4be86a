''' <summary>The open company as the transaction history reads it (its core settings).</summary>
Public NotInheritable Class Company
    Private Sub New()
    End Sub

    ''' <summary>The open company's core settings.</summary>
    Public Shared Function GetCore() As CompanyCore
        Return New CompanyCore
    End Function
End Class
