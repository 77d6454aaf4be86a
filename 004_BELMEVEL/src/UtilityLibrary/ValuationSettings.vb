Namespace Global.UtilityLibrary
    ''' <summary>
    ''' Company-wide stock settings.
    ''' </summary>
    Public Module ValuationSettings
        ''' <summary>
        ''' The valuation method the company values stock by (its ValuationMethod setting),
        ''' average cost when none is set.
        ''' </summary>
        Public Function GetCompanyValuationMethod() As BELMEVEL.StockValuation.eValuationMethod
            Dim value As String = BELMEVEL.gCompanyStringSettings.GetSetting(BELMEVEL.StringSettings.ValuationMethod)
            If IsNumeric(value) Then Return CType(CInt(value), BELMEVEL.StockValuation.eValuationMethod)
            Return BELMEVEL.StockValuation.eValuationMethod.AverageCost
        End Function
    End Module
End Namespace
