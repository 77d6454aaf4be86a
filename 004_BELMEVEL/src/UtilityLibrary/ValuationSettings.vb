Namespace UtilityLibrary
    ''' <summary>
    ''' Company-wide stock settings.
    ''' </summary>
    Public Module ValuationSettings
        ''' <summary>
        ''' The valuation method the company values stock by (its ValuationMethod setting),
        ''' average cost when none is set.
        ''' </summary>
        Public Function GetCompanyValuationMethod() As StockValuation.eValuationMethod
            Dim value As String = gCompanyStringSettings.GetSetting(StringSettings.ValuationMethod)
            If IsNumeric(value) Then Return CType(CInt(value), StockValuation.eValuationMethod)
            Return StockValuation.eValuationMethod.AverageCost
        End Function
    End Module
End Namespace
