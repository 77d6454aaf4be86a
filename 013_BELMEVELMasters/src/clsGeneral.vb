''' <summary>Helpers the list screens share: number formats and the item master's entry mode.</summary>
Public Class clsGeneral
    ''' <summary>The number format of prices (a grid column's format provider): the current culture's, with PriceDecimalDigits decimals.</summary>
    Public Function GetPriceDecimalFormatter() As IFormatProvider
        Dim format As Globalization.NumberFormatInfo = CType(Globalization.CultureInfo.CurrentCulture.NumberFormat.Clone(), Globalization.NumberFormatInfo)
        format.NumberDecimalDigits = Utils.iMyReal(GetConfigValue("PriceDecimalDigits"))
        Return format
    End Function

    ''' <summary>"New" starts a blank entry in the item master; other tasks keep what it shows.</summary>
    Public Sub ActivateDeactivateCommonTasks(ByVal task As String)
        If task = "New" Then frmItemMasterNew.CreateNew()
    End Sub
End Class
