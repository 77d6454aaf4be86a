Public Class Constants
    Public Const MainLocation As Integer = 2
    Public Const PrimaryBatch As String = "Primary Batch"
    Public Const DELIMITER As String = ","
    Public Const V_ADDITIONALCOST As String = "AC"
    Public Const V_BATCHALLOCATIONDETAILS As String = "BD"
    Public Const V_TRACKINGROW As String = "T"
    Public Const V_DETAILSROW As String = "D"
    ''' <summary>
    ''' Compare against this exact string; the leading ChrW(20) control character is part of the
    ''' value.
    ''' </summary>
    Public Const NEW_NUMBER As String = ChrW(20) & " New Number"
    Public Const V_TRACK_NO As String = "Tracking No. :"
    Public Const V_ORDER_NO As String = "Order No. :"
    Public Const V_DUE_ON As String = "Due on :"
    Public Const I_DESCRIPTION_ROW As String = "Desc"
    Public Const V_COSTALLOCATIONS As String = "C"
    Public Const V_BILLWISEDETAILS As String = "B"
    Public Const V_LEDGER As String = "L"
    Public Const V_TAXLEDGERS As String = "TaxLedgers"
    ''' <summary>
    ''' V_ITEM and V_INVENTORYDETAILS share the value "I", so a test against one also matches the
    ''' other.
    ''' </summary>
    Public Const V_ITEM As String = "I"
    Public Const V_ITEMROW As String = "ItemRow"
    Public Const V_AMOUNTROW As String = "AmountRow"
    Public Const V_ACCOUNTINGDETAILS As String = "A"
    Public Const V_INVENTORYDETAILS As String = "I"
    Public Const V_RATE As String = "Rate"
    ''' <summary>
    ''' These are .NET custom format strings; MMMM gives the full month name and dddd the full
    ''' weekday name.
    ''' </summary>
    Public Const DDMMYYYY As String = "dd-MM-yyyy"
    Public Const MMMMDDYYYY As String = "MMMM/dd/yyyy"
    Public Const DDMMMMYYYY As String = "dd/MMMM/yyyy"
    Public Const DDDD As String = "dddd"
    Public Const DMMMYYYY As String = "d-MMM-yyyy"
End Class
