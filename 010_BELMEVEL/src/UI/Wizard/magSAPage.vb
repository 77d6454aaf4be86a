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

        ''' <summary>
        ''' The service-tax details: the central excise registration of the excise page (its
        ''' registration number, assessee code, range, division, commissionerate and bank), when
        ''' that registration is used.
        ''' </summary>
        Friend Function serviceTax() As ServiceTaxDetails
            If FeatureSet IsNot Nothing AndAlso FeatureSet.EnableExcise Then
                If SaveSTDetails Is Nothing Then SaveSTDetails = New ServiceTaxDetails
                With SaveSTDetails
                    .RegistrationNo = FeatureSet.ExciseCRegNo
                    .AssessableCode = FeatureSet.ExciseCode
                    .RangeCode = FeatureSet.ExciseRange
                    .RangeName = FeatureSet.ExciseRangeName
                    .DivisionCode = FeatureSet.ExciseDivision
                    .DivisionName = FeatureSet.ExciseDivisionName
                    .CommissionarateCode = FeatureSet.ExciseCommissionerateCode
                    .CommissionarateName = FeatureSet.ExciseCommissionerate
                    .BankCode = FeatureSet.ExciseBranchCode
                    .BankName = FeatureSet.ExciseBankName
                    .BankAddress = FeatureSet.ExciseBranch
                End With
            End If
            Return SaveSTDetails
        End Function

        Friend Function fiscalYear() As FiscalYearCollection
            Return SaveFiscalYearDetails
        End Function
    End Module
End Namespace
