''' <summary>
''' The currency and company the reports' catalogue (the open data) is read in, which a drill-down
''' switches to the row's own before opening its detail. Guess: kept here as the last switched-to
''' ids; 0 until the first switch.
''' </summary>
Public Module UtilsGeneral
    Private mCatalogCurrencyId As Integer
    Private mCatalogCompanyId As Integer

    Public Function GetCatalogCurrencyId() As Integer
        Return mCatalogCurrencyId
    End Function

    Public Sub ChangeLocalCurrency(ByVal currencyId As Integer)
        mCatalogCurrencyId = currencyId
    End Sub

    Public Function GetCatalogCompanyId() As Integer
        Return mCatalogCompanyId
    End Function

    Public Sub ChangeCompany(ByVal companyId As Integer)
        mCatalogCompanyId = companyId
    End Sub
End Module
