''' <summary>
''' Module of shared helpers for barcodes, XPath evaluation, due dates, error text and date
''' conversion, plus LastLoadedForm. Its Sub New runs once before the module is first used and does
''' nothing. SaveBarcode returns at once. Evaluate, AllErrors and ErrorString return Nothing,
''' CalculateDueDays returns 0, and CalculateDueDate and ConvertFromTallyDate return 1/1/0001, the
''' default Date.
''' </summary>
Public Module GlobalX
    Private Const iConstErrorRecordID As Integer = -999

    Sub New()
    End Sub

#Region "Methods"

    Public Sub SaveBarcode(ByVal BA As IStockItemBatchAllocation, ByVal StockItemID As Integer, ByVal BatchID As Integer, Optional ByVal SerialNo As String = "", Optional ByVal AttributeValues As String = "", Optional ByVal AttributesID As Integer = 0)
        Return
    End Sub

    Public Function Evaluate(ByVal query As String, ByVal nav As Xml.XPath.XPathNavigator, ByVal nsmgr As Xml.XmlNamespaceManager) As Object
        Return Nothing
    End Function
    Public Function CalculateDueDate(ByVal str As String, ByVal dtBillDate As Date) As Date
        Return Nothing
    End Function
    Public Function CalculateDueDays(ByVal sCreditPeriods As String) As Integer
        Return Nothing
    End Function

    Public Function AllErrors(ByVal ErrorMessages As ArrayList) As String
        Return Nothing
    End Function
    Public Function AllErrors(ByVal ErrorMessages As List(Of String)) As String
        Return Nothing
    End Function
    Public Function ErrorString(ByVal val As Integer) As String
        Return Nothing
    End Function
    Public Function ConvertFromTallyDate(ByVal str As String) As Date
        Return Nothing
    End Function
#End Region
    ''' <summary>The master screen loaded last.</summary>
    Public LastLoadedForm As Form
End Module
