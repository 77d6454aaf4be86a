Option Explicit On 

Imports System.Xml
Imports System.Drawing.Imaging
Imports ADODB
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Drawing2D
Imports Syncfusion.Windows.Forms.Grid
Imports DRADEREL

''' <summary>
''' Contains common methods/properties used by all classes implementing the interface IVoucherPrintingDetailsRow
''' </summary>
''' <remarks></remarks>
Public MustInherit Class BaseVoucherPrintingRow : Implements IVoucherPrintingDetailsRow
    Private mData As DRADEREL.Voucher
    Private grd As GridControl
    Private mTemplate As XmlDocument
    Private mvtDetails As VoucherTypeDetails
    Private AAL As AccountingAllocations
    Protected HasBarcode As Boolean
    Private bIsBatchRow As Boolean
    Protected Const InventoryRow As String = "inventory"
    Protected Const BatchRow As String = "batch"
    Protected Const BillwiseRow As String = "billwise"
    Protected Const CostingRow As String = "costingdetails"
    Protected Const InterestRow As String = "interestdetails"
    Protected Const TaxingRow As String = "taxingdetails"
    Private bAllowPartyLedger As Boolean
#Region "IVoucherPrintingDetailsRow interface"
    Public MustOverride Sub Process() Implements IVoucherPrintingDetailsRow.Process

    Property Voucher() As DRADEREL.Voucher Implements IVoucherPrintingDetailsRow.Voucher
        Get
            Return mData
        End Get
        Set(ByVal Value As DRADEREL.Voucher)
            mData = Value
        End Set
    End Property

    Property Grid() As GridControl Implements IVoucherPrintingDetailsRow.Grid
        Get
            Return grd
        End Get
        Set(ByVal Value As GridControl)
            grd = Value
        End Set
    End Property

    Property Template() As XmlDocument Implements IVoucherPrintingDetailsRow.Template
        Get
            Return mTemplate
        End Get
        Set(ByVal Value As XmlDocument)
            mTemplate = Value
        End Set
    End Property
#End Region

    Public Property IsBatchRow() As Boolean
        Get
            Return bIsBatchRow
        End Get
        Set(ByVal value As Boolean)
            bIsBatchRow = value
        End Set
    End Property

    Public Property AllowPartyLedger() As Boolean
        Get
            Return bAllowPartyLedger
        End Get
        Set(ByVal value As Boolean)
            bAllowPartyLedger = value
        End Set
    End Property

    ''' <summary>
    ''' Applies the style information to the cell stored in the template
    ''' </summary>
    ''' <param name="td">refers to the current element in which the style information is stored</param>
    ''' <param name="style">refers  the style object to which style information is to be applied </param>
    ''' <remarks></remarks>
    Protected Sub CellStyle(ByVal td As XmlNode, ByVal style As GridStyleInfo)
    End Sub

    ''' <summary>
    ''' Gets the alignment of the cell 
    ''' </summary>
    ''' <param name="value">Vertical alignemnt value - lowercase string</param>
    ''' <returns>GridVerticalAlignment Enum</returns>
    ''' <remarks></remarks>
    Protected Function vAlign(ByVal value As String) As GridVerticalAlignment
    End Function

    Protected Function align(ByVal value As String) As GridHorizontalAlignment
    End Function

    Protected Function fontWeight(ByVal value As String) As Boolean
    End Function

    Protected Sub ReplaceEmptyTags(ByVal startRowIndex As Integer)

    End Sub

    ''' <summary>
    ''' Takes an XPath and gets the nodes (svg elements) matching that XPath. For every row 
    ''' that contains the text being searched for, the numtags tags are processed -
    ''' text and style information are filled from the data.
    ''' </summary>
    ''' <param name="filter">xpath expression in string format</param>
    ''' <returns>new row index incrementd by one row for ever repeated row filled up </returns>
    ''' <remarks></remarks>
    Protected Function InternalProcess(ByVal filter As String) As Integer
    End Function

    ''' <summary>
    ''' Draws image with the specified dimensions and returns it as a bitmap object
    ''' </summary>
    ''' <param name="FileName">Complete path of the image on the disk</param>
    ''' <param name="iHeight">Specific height</param>
    ''' <param name="iWidth">Specific width</param>
    ''' <returns>Bitmap object</returns>
    ''' <remarks></remarks>
    Private Function DrawImage(ByVal FileName As String, ByVal iHeight As Integer, ByVal iWidth As Integer) As Bitmap
    End Function


    ''' <summary>
    ''' Gets the numeric portion (barcode) of QrCode field from the voucher
    ''' </summary>
    ''' <returns>Long</returns>
    ''' <remarks></remarks>
    Private Function GetBarCode() As Long
    End Function

    Public Property vtDetails() As VoucherTypeDetails Implements IVoucherPrintingDetailsRow.vtDetails
        Get
            Return mvtDetails
        End Get
        Set(ByVal Value As VoucherTypeDetails)
            mvtDetails = Value
        End Set
    End Property
End Class

''' <summary>
''' Used to when 'custom' type row is encountered in the template and the corresponding
''' xslt transformation is to be applied
''' </summary>
''' <remarks></remarks>
Public Class VoucherPrintingCustomRow : Inherits BaseVoucherPrintingRow
    Public Overrides Sub Process()
    End Sub
End Class

''' <summary>
''' Processes footer rows in the template. All rows occurring after the row of type item 
''' are considered to be the footer
''' </summary>
''' <remarks></remarks>
Public Class VoucherPrintingFooterRow : Inherits VoucherPrintingHeaderFooterRow
    Public Overrides Sub Process()
        Dim y1 As New VoucherPrintingItemRow

        ReplaceKeywordsWithData("custom", 0)
    End Sub
End Class

''' <summary>
''' Base Row class for Header and Footer of the voucher
''' </summary>
''' <remarks></remarks>
Public MustInherit Class VoucherPrintingHeaderFooterRow : Inherits BaseVoucherPrintingRow
    Private IAL As InventoryAllocations
    Private AAL As AccountingAllocations
    '/// <summary>
    '/// All the keywords in the row are replaced 
    '/// with corresponding data in edit boxes
    '/// </summary>
    '/// <param name="rowType">Type definition of the row data replacement needs to begin</param>
    '/// <param name="StartRow">Starting row Index</param>
    Protected Sub ReplaceKeywordsWithData(ByVal rowType As String, ByVal StartRow As Integer)


    End Sub

    Private Function GetVatAmount() As Decimal
    End Function
End Class

''' <summary>
''' Used only for the header part of the voucher
''' </summary>
''' <remarks></remarks>
Public Class VoucherPrintingHeaderRow : Inherits VoucherPrintingHeaderFooterRow
    Public Overrides Sub Process()
        ReplaceKeywordsWithData("custom", 0)
    End Sub
End Class

''' <summary>
''' Used to process rows of type item in the template
''' </summary>
''' <remarks>If batch names are allowed in the print definition and the current voucher 
''' contains batch information the code expands the item row 
''' </remarks>
Public Class VoucherPrintingItemRow : Inherits BaseVoucherPrintingRow
    Private IAL As InventoryAllocations

    Private Function GetTotalItemRows(ByVal bFlag As Boolean) As Integer
    End Function

    Public Overrides Sub Process()

    End Sub

    ''' <summary>
    ''' Used to print the attribute details in the heading "Desc" in the voucher
    ''' and should be printed below the item itself
    ''' </summary>
    ''' <param name="BA"></param>
    ''' <param name="iRow">Referece to the current Row Index</param>
    ''' <param name="col">Column Index where details are to be printed</param>
    ''' <remarks></remarks>
    Private Sub PrintAttributeDetails(ByVal BA As BatchAllocation, ByRef iRow As Integer, ByVal col As Integer)
    End Sub
    Private Function GetBarCodeRow(ByVal StartRow As Integer) As Integer
    End Function

    Private Function GetBarCode(ByVal StockItemID As Integer, ByVal BatchName As String, ByVal SerialNo As String) As Long
    End Function
    ''' <summary>
    ''' Returns the QTY amd RATE/UNIT field value of a particular stock item
    ''' </summary>
    ''' <param name="iStkID">The stock item for which you need to get the value to be displayed</param>
    ''' <param name="qty">Qty needs to be converted if decimal quantities are not allowed</param>
    ''' <param name="bShowTailUnits">Can be used to Print the Tail units 
    ''' in which the QTY.. in which the item is billed</param>
    ''' <param name="bShowAltUnits">Can be used to Print the Alternate units
    ''' in which the QTY.. in which the item is billed</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Private Function x(ByVal iStkID As Integer, ByVal qty As Decimal, ByVal bShowTailUnits As Boolean, ByVal bShowAltUnits As Boolean) As String
    End Function
End Class

''' <summary>
''' Processes Total Item row in a template(only if trminator row is present)
''' Used to get the sums for all columns i.e. subrows
''' and display only at the end of all subrows
''' </summary>
''' <remarks></remarks>
Public Class VoucherPrintingItemTotalRow : Inherits BaseVoucherPrintingRow
    Private IAL As InventoryAllocations

    Public Overrides Sub Process()
    End Sub
End Class


Public Class VoucherPrintingLedgerRow : Inherits BaseVoucherPrintingRow

    Private IAL As InventoryAllocations
    Private AAL As AccountingAllocations
    Private rExprMatch As Regex

    Public Overrides Sub Process()
    End Sub


    Private Function ProcessInterestDetails(ByVal iRow As Integer, ByVal ICL As InterestCollections) As Integer
        Dim row As XmlNode, tdnode As XmlNode
        Dim mRows As Integer
    End Function

    Private Function ProcessTaxingDetails(ByVal iRow As Integer, ByVal TBL As TaxBillAllocations) As Integer
        Dim row As XmlNode, tdnode As XmlNode
        Dim mRows As Integer
    End Function

    Private Function ProcessBillwiseDetails(ByVal iRow As Integer, ByVal BAL As BillAllocations) As Integer

        Dim rownode As XmlNode
        Dim tdnode As XmlNode
        Dim mRows As Integer

    End Function

    Private Function ProcessCostingDetails(ByVal iRow As Integer, ByVal CAL As CategoryAllocations) As Integer
        Dim rownode As XmlNode
        Dim tdnode As XmlNode
        Dim mRows As Integer
    End Function
    Private Function ProcessInventoryDetails(ByVal iRow As Integer, ByVal IAL As InventoryAllocations, ByVal hasBatchDetails As Boolean) As Integer

    End Function
    Private Function GetNoofAccountingAllocations() As Integer

    End Function

    Private Function IsRowofType(ByVal iRow As Integer, ByVal rowType As String) As Boolean

    End Function

End Class

#Region " Templates"
Public Class XmlTemplate

    Private grd As GridControl
    Private doc As XmlDocument
    Public invoice As Voucher
    Private vtDetails As VoucherTypeDetails

    Public Sub New(ByVal grid As GridControl, ByVal xml As String)
        grd = grid
        doc = New XmlDocument
        Dim path As String
        path = UtilityLibForms.UtilityLib.GetAppSettings("VOUCHERPRINT_TEMPLATES")
        doc.Load(path & xml)

        invoice = aTi(VTI)("voucher").Value
    End Sub
    Public Sub New(ByVal grid As GridControl, ByVal filename As String, ByVal b As Boolean)
        grd = grid
        doc = New XmlDocument

        doc.Load(filename)

        invoice = aTi(VTI)("voucher").Value

    End Sub

    Public Sub New(ByVal grid As GridControl, ByVal xml As String, ByVal mVTDetails As VoucherTypeDetails)
        grd = grid
        doc = New XmlDocument

        Dim path As String
        path = UtilityLibForms.UtilityLib.GetAppSettings("VOUCHERPRINT_TEMPLATES")
        doc.Load(path & xml)

        invoice = aTi(VTI)("voucher").Value
        vtDetails = mVTDetails


    End Sub
    Private Function GetAttributeValue(ByVal xpath As String) As String
    End Function

    ''' <summary>
    ''' Fills the voucher's values into the SVG: each element marked keyword="Name" gets the text of
    ''' the voucher's property Name (elements whose name the voucher lacks are left as they are).
    ''' </summary>
    Private Function svgReplacement(ByVal svg As String) As String
        If invoice Is Nothing OrElse String.IsNullOrEmpty(svg) Then Return svg
        Dim page As New XmlDocument
        page.LoadXml(svg)
        For Each node As XmlElement In page.SelectNodes("//*[@keyword]")
            Dim prop As Reflection.PropertyInfo = invoice.GetType().GetProperty(node.GetAttribute("keyword"), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If prop IsNot Nothing AndAlso prop.GetIndexParameters().Length = 0 Then node.InnerText = CStr(If(prop.GetValue(invoice, Nothing), ""))
        Next
        Return page.OuterXml
    End Function

    ''' <summary>
    ''' Method used to set all the data and style properties from the template
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ProcessRows()
        grd.ControlText = svgReplacement(grd.ControlText)

        grd.InvalidateGrid()
    End Sub

    ''' <summary>
    ''' Returns the object of the appropriate row class based on the argument passed to it
    ''' </summary>
    ''' <param name="t">Row Type</param>
    ''' <returns>An object of type IVoucherPrintingDetailsRow</returns>
    ''' <remarks></remarks>
    Private Function VoucherPrintingRowFactory(ByVal t As VoucherPrintingRowTypes) As IVoucherPrintingDetailsRow
    End Function


End Class
#End Region

#Region " Multiple Vouchers Print"
''' <summary>
''' Prints Multiple vouchers by instantiating a VoucherPrintFactory class for each 
''' specific voucher and printing it individually or by creating a consolidated 
''' sql statement acc. to the selctions from VouchersReport
''' </summary>
''' <remarks></remarks>
Public Class MultipleVoucherPrintFactory
    Private aVouchersID As ArrayList
    Private dt As DataTable

    Public Sub New(ByVal sVouchersID As ArrayList)
        aVouchersID = sVouchersID
    End Sub

    Public Sub New(ByVal sSql As String)
        Dim Filter As String
        filter = sSql.Substring(sSql.LastIndexOf("where") + 6)
        filter = filter.Replace("', '", ", ")

        dt = GetTable("SELECT voucherID FROM voucher WHERE voucherID IN (SELECT voucherId from contactinformation WHERE isdefaultcontact=0 AND " & filter & ")")
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                Print(CInt(row("voucherid")))
            Next
        End If

    End Sub

    Public Sub PrintAll()
        For Each iVouchersID As Integer In aVouchersID
            Print(iVouchersID)
        Next
    End Sub

    ''' <summary>
    ''' Checks whether the voucher being printed is Invoice or not. 
    ''' If Voucher type is invoice, print its details
    ''' </summary>
    ''' <param name="iVouchersID"></param>
    ''' <remarks></remarks>
    Private Sub Print(ByVal iVouchersID As Integer)
    End Sub

    Private Function IsInvoice(ByVal VouchersID As Integer) As Boolean

    End Function

    Private Function GetTable(ByVal sql As String) As DataTable
        Return New BELMEVEL.DBMisc().GetDataTableSQL(sql)
    End Function


End Class
#End Region
