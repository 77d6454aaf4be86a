Namespace UI.Wizard
    ''' <summary>
    ''' What the setup assistant's pages collect for the new company: features, tax details and
    ''' fiscal years, read back when the completion page is shown.
    ''' </summary>
    Friend Module magSAPage
        Friend FeatureSet As FeaturesType
        Friend SaveTCSDetails As TCSDetails
        Friend SaveSTDetails As ServiceTaxDetails
        Friend SaveFBTDetails As FBTDetails
        Friend SaveFiscalYearDetails As FiscalYearCollection

        Friend Function FeaturesT() As FeaturesType
            Return FeatureSet
        End Function

        Friend Function serviceTax() As ServiceTaxDetails
            Return SaveSTDetails
        End Function

        Friend Function fiscalYear() As FiscalYearCollection
            Return SaveFiscalYearDetails
        End Function
    End Module
End Namespace
