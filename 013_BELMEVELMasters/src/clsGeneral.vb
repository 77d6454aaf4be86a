''' <summary>Helpers the list screens share: number formats and the item master's entry mode.</summary>
Public Class clsGeneral
    ''' <summary>The display format of prices: grouped, with PriceDecimalDigits decimals.</summary>
    Public Function GetPriceDecimalFormatter() As String
        Dim digits As Integer = Utils.iMyReal(GetConfigValue("PriceDecimalDigits"))
        Return "#,##0" & If(digits > 0, "." & New String("0"c, digits), "")
    End Function

    ''' <summary>"New" starts a blank entry in the item master; other tasks keep what it shows.</summary>
    Public Sub ActivateDeactivateCommonTasks(ByVal task As String)
        If task = "New" Then frmItemMasterNew.CreateNew()
    End Sub
End Class
