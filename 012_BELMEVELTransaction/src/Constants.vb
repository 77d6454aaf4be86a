''' <summary>
''' An Internal class to Store constants,
''' Strictly should not be used outside Accounting module
''' </summary>
''' <remarks></remarks>
Public Class Constants
    Public Const MainLocation As Integer = 2
    Public Const PrimaryBatch As String = "Primary Batch"

    ''' <summary>Save-dialog filters of the export formats.</summary>
    Public Const EXCEL_FILTER As String = "Excel Files (*.xls)|*.xls"
    ''' <summary>
    ''' Each filter is a description|pattern pair in the FileDialog.Filter format. Several can be
    ''' joined with "|" to offer more than one export type in a single dialog.
    ''' </summary>
    Public Const PDF_FILTER As String = "PDF Files (*.pdf)|*.pdf"
    Public Const HTML_FILTER As String = "HTML Files (*.html)|*.html"
    Public Const MHTML_FILTER As String = "MHT Files (*.mht)|*.mht"
    Public Const RTF_FILTER As String = "RTF Files (*.rtf)|*.rtf"
    Public Const TEXT_FILTER As String = "Text Files (*.txt)|*.txt"

    ''' <summary>
    ''' Short codes that identify voucher sections and rows. V_ITEM and V_INVENTORYDETAILS share the
    ''' value "I", so a comparison against one also matches the other.
    ''' </summary>
    Public Const _
        V_ADDITIONALCOST As String = "AC", _
            V_BATCHALLOCATIONDETAILS As String = "BD", _
            V_DETAILSROW As String = "D", _
            I_DESCRIPTION_ROW As String = "Desc", _
            V_COSTALLOCATIONS As String = "C", _
            V_BILLWISEDETAILS As String = "B", _
            V_LEDGER As String = "L", _
            V_TAXLEDGERS As String = "TaxLedgers", _
            V_ITEM As String = "I", _
            V_ITEMROW As String = "ItemRow", _
            V_ACCOUNTINGDETAILS As String = "A", _
            V_INVENTORYDETAILS As String = "I", _
            V_RATE As String = "Rate"

    ''' <summary>
    ''' Custom .NET date format strings: "dddd" gives the full weekday name and "MMMM" the full
    ''' month name in the current culture.
    ''' </summary>
    Public Const DDMMYYYY As String = "dd-MM-yyyy"
    Public Const DDMMMMYYYY As String = "dd/MMMM/yyyy"
    Public Const DDDD As String = "dddd"
    Public Const DMMMYYYY As String = "d-MMM-yyyy"
    Public Const V_SAVEMONEY As String = "SM"
End Class
