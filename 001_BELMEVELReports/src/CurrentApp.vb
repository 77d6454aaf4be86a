''' <summary>
''' The open company as the reports see it: its base currency, the date its books begin from,
''' and the country and region its interest reports group under (set when the company opens).
''' </summary>
Public NotInheritable Class CurrentApp
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property BaseCurrency() As String
        Get
            Return gCompany.CurrencySymbol
        End Get
    End Property

    Public Shared ReadOnly Property BooksBeginFrom() As Date
        Get
            Return gFromDate
        End Get
    End Property

    Public Shared Property BaseCountry() As String
    Public Shared Property BaseRegion() As String
End Class
