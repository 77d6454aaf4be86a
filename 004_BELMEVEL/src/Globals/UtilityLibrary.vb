''' <summary>
''' Company-wide stock settings.
''' </summary>
Public NotInheritable Class UtilityLibrary
    ''' <summary>
    ''' The valuation method the company values stock by (its ValuationMethod setting), average
    ''' cost when none is set.
    ''' </summary>
    Public Shared Function GetCompanyValuationMethod() As StockValuation.eValuationMethod
        Dim value As String = gCompanyStringSettings.GetSetting(StringSettings.ValuationMethod)
        If IsNumeric(value) Then Return CType(CInt(value), StockValuation.eValuationMethod)
        Return StockValuation.eValuationMethod.AverageCost
    End Function
End Class
