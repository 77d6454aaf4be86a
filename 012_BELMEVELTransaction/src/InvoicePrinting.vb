' Implements IVoucherPrint for the invoice voucher held in v. It keeps three column numberings as
' enums: item lines, supplier details, and a zero-based set. PrintVoucher stores the three grids
' and the print options in fields and then calls LoadData, so they are set on the instance before
' any loading step runs. The private fields give all members shared per-print state: recordsets,
' decimal totals and factors, hashtables, integer-keyed decimal dictionaries and data tables.
#Region "IMPORTS"
Imports System.Xml
Imports System.Data
Imports ADODB
Imports System.Collections
Imports GridExtensions
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports
Imports DRADEREL
Imports System.Collections.Generic
#End Region
Public Class InvoicePrinting
    Implements IVoucherPrint

#Region "ENUM"
    ''' <summary>
    ''' The values count from 1 in declaration order: SNo is 1, ItemName 2, MRP 3, and so on up to
    ''' Amount at 11. This matches the 1-based cell indexes that AccountsPrinting writes to.
    ''' </summary>
    Private Enum eItemPrinting
        SNo = 1
        ItemName
        MRP
        VAT
        ActualQty
        BilledQty
        Rate
        Per
        Disc
        NetRate
        Amount
    End Enum
    ''' <summary>
    ''' Also counts from 1: DESC_OF_GOODS is 1, TARIFF 2, QTY 3, and so on up to SECEDCESSAMOUNT at
    ''' 11.
    ''' </summary>
    Private Enum eSupplierDetails
        DESC_OF_GOODS = 1
        TARIFF
        QTY
        ASSESSABLEVALUE
        RATEOFBED
        DUTYPERUNIT
        TOTALDUTYAMOUNT
        EDCESSPERUNIT
        EDCESSAMOUNT
        SECEDCESSPERUNIT
        SECEDCESSAMOUNT
    End Enum
    ''' <summary>
    ''' This enum counts from 0, so DueOn is 0 and Amount is 7. Its same-named members differ from
    ''' eItemPrinting's (VAT is 1 here but 4 there, Amount 7 against 11), so the two enums cannot be
    ''' swapped.
    ''' </summary>
    Private Enum ecol
        DueOn = 0
        VAT
        ActualQty
        BilledQty
        Rate
        per
        Disc
        Amount
    End Enum
#End Region

#Region "DECLARATIONS"

    ''' <summary>
    ''' Assigned by PrintVoucher from the options it is given.
    ''' </summary>
    Friend settings As VoucherPrintOptions
    Friend svgWidth As Decimal

    ''' <summary>
    ''' The width is ByRef, so any handler can write a value back that the raiser then sees after
    ''' the event returns.
    ''' </summary>
    Event MeasureHeaderWidth(ByVal sender As Object, ByRef width As Single)

    Private VoucherTypeDetail As VoucherTypeDetails
    ''' <summary>
    ''' Assigned by PrintVoucher before LoadData is called.
    ''' </summary>
    Private HeaderGrid, DetailsGrid, FooterGrid As GridControl

    Private pd As VoucherPrintDocument

    Private rs As Recordset
    Private rsBatch As Recordset
    Private LedgersArraylist As ArrayList
    Private tempList As String
    Private SubTotal As Decimal
    Private totalActualQuantityColumn As Decimal
    Private totalBilledQuantityColumn As Decimal
    Private totalActualQuantity As Decimal
    Private totalBilledQuantity As Decimal
    Private htDuplicateBaseUnit As Hashtable
    Private bFlag As Boolean
    Private Symbol As String
    Private Const fntsize As Integer = 8
    Private mPaintDetails As Boolean
    Private swhere As String
    Private AltSymbol As String
    Private AltDecimalPlaces As Integer
    Private factor As Decimal
    Private altUnitFactor As Decimal
    Private IsFactorPresent As Boolean
    Private IsAltUnitFactorPrsent As Boolean
    Private iStkID As Integer
    Private bShowItemKit As Boolean
    Private dTotalExciseDuty As Decimal
    Private dTotalCessAmt As Decimal
    Private dTotalSecEdCessAmt As Decimal
    Private SupplierID As Integer
    Private dtSalesDetails As DataTable
    Private inwordsRow As Integer
    Private inwordsRow1 As Integer
    ''' <summary>
    ''' colDict and RateDict share the Dictionary(Of Integer, Decimal) type that PrepareColumns
    ''' returns.
    ''' </summary>
    Private colDict As Dictionary(Of Integer, Decimal)
    Private RateDict As Dictionary(Of Integer, Decimal)
    Private DecimalPlaces As Integer
    Private HasMFGDetails As Boolean
    Private dtUnitForPrinting As DataTable
    Private dtAltUnit As DataTable
    Private dtExciseDutyNm As DataTable

    ''' <summary>
    ''' Typed as DRADEREL.InvoiceVoucher, unlike AccountsPrinting's DRADEREL.Voucher field, so only
    ''' an InvoiceVoucher or one of its subtypes can be assigned.
    ''' </summary>
    Public v As DRADEREL.InvoiceVoucher

    Private adjustfreewidthincolumn, adjustfreewidthincolumn2 As Integer
    Private htColumn As Hashtable

#End Region

    Private mDetailsTemplateFilename As String


    ''' <summary>
    ''' The getter has no Return, so reading it yields False, Boolean's default.
    ''' </summary>
    Public Property PaintDetails() As Boolean Implements IVoucherPrint.PaintDetails
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Sub GetData(ByVal factory As VoucherPrintFactory, ByVal pd1 As VoucherPrintDocument, ByVal gridHeader As GridControl, ByVal gridDetails As GridControl, ByVal gridFooter As GridControl, ByVal gridExtra As MyGridControl, ByVal gridExtra1 As MyGridControl)
      

    End Sub


    ''' <summary>
    ''' The grids and options are stored first, so LoadData and the Setup methods see them on the
    ''' instance.
    ''' </summary>
    Public Sub PrintVoucher(ByVal gridHeader As GridControl, ByVal gridDetails As GridControl, ByVal gridFooter As GridControl, ByVal options As VoucherPrintOptions) Implements IVoucherPrint.PrintVoucher
        HeaderGrid = gridHeader
        DetailsGrid = gridDetails
        FooterGrid = gridFooter
        settings = options
        LoadData()
    End Sub

    Public Sub LoadData() Implements IVoucherPrint.LoadData
      

    End Sub

    Public Sub SetupGridHeader() Implements IVoucherPrint.SetupGridHeader
      

    End Sub

    Private Sub FillRejectionGrid(ByVal row As Integer)
        
    End Sub

    Private Sub FillRejectionGridNew(ByVal row As Integer)
       
    End Sub

    ''' <summary>
    ''' iUnitID is a Byte, so an Integer argument passed in must lie in 0 to 255; a larger value
    ''' raises an overflow on conversion.
    ''' </summary>
    Private Function GetDataTableForUnitusedForPrinting(ByVal iUnitID As Byte, ByVal iStockItemID As Integer) As DataTable

    End Function

    Public Sub SetupGridDetails() Implements IVoucherPrint.SetupGridDetails
    End Sub

    Private Sub SetupGridDetailsNew()
       

    End Sub

    Private Sub PrintAttributeDetails(ByVal BA As BatchAllocation, ByRef iRow As Integer)
       

    End Sub
    Public Sub SetupGridFooter() Implements IVoucherPrint.SetupGridFooter
       

    End Sub

    ''' <summary>
    ''' Return Nothing in a Byte function yields 0.
    ''' </summary>
    Private Function GetMethodOfCalculation(ByVal StockItemID As Integer, ByVal TypeOfDuties As Integer) As Byte
        Return Nothing
    End Function

    Private Sub SetupExciseSalesDetails()
       

    End Sub

    Private Function GetDutyName(ByVal DutyType As Integer) As String
        Return Nothing
    End Function

    Private Sub ResettingDictionary()
     
    End Sub

    Private Sub SetupExcisePurchaseDetails()
        

    End Sub

    Private Function IsColumnAlreadyExists(ByVal iTypeOfDuty As Byte) As Boolean
        Return Nothing
    End Function

    Private Function PrepareColumns() As Dictionary(Of Integer, Decimal)
        Return Nothing
    End Function

    Private Function GetNoofColumns() As Integer
        Return Nothing
    End Function

    Private Function PrepareColumnsForSupplierDetails() As Integer
        Return Nothing
    End Function

    Public Sub ResizeGrids() Implements IVoucherPrint.ResizeGrids
       
    End Sub

    Public Function IsTemplateEnabled() As Boolean Implements IVoucherPrint.IsTemplateEnabled
        Return Nothing
    End Function


    ''' <summary>
    ''' Return Nothing in an Integer function yields 0.
    ''' </summary>
    Private Function GetSVGDocumentWidth(ByVal svg As String) As Integer
        Return Nothing
    End Function

    Public Sub AdjustColumnWidths() Implements IVoucherPrint.AdjustColumnWidths
       
    End Sub

    ''' <summary>
    ''' adjustFreeWidthInCol2 is -1 when omitted, so a call can pass just one column to adjust.
    ''' </summary>
    Private Sub ResizeGridsForView(ByVal iStartCol As Integer, ByVal adjustFreeWidthInCol As Integer, Optional ByVal adjustFreeWidthInCol2 As Integer = -1)
       
    End Sub

    Public Sub OnCustomTagPaint(ByVal sender As Object, ByVal node As XmlNode, ByVal g As Graphics) Implements IVoucherPrint.OnCustomTagPaint
        
    End Sub

    Private Sub PaintExciseTaxAnalysis(ByVal node As XmlNode, ByVal g As Graphics)
        
    End Sub

    Private Sub PaintVATTaxAnalysis(ByVal node As XmlNode, ByVal g As Graphics)
        
    End Sub
    Private Sub PaintVoucherBarcode(ByVal node As XmlNode, ByVal g As Graphics)
        
    End Sub

    Private Sub PaintPurchaseExciseDetails(ByVal node As XmlNode, ByVal g As Graphics)
        
    End Sub
    Private Sub PaintSupplierExciseDetails(ByVal node As XmlNode, ByVal g As Graphics)
       
    End Sub

    Private Function GetHeaderSVGName() As String
        Return Nothing
    End Function

    Public Function GetHeaderSVG() As String Implements IVoucherPrint.GetHeaderSVG
        Return Nothing
    End Function

    Private Sub RemoveUnwantedNodes(ByRef doc As XmlDocument, ByVal id As String)
       
    End Sub

    Public Function GetFooterSVG() As String Implements IVoucherPrint.GetFooterSVG
        Return Nothing
    End Function

    ''' <summary>
    ''' Return Nothing in a Decimal function yields 0.
    ''' </summary>
    Private Function GetProgressiveTotal() As Decimal
        Return Nothing
    End Function

    Private Function IsExciseSalesVoucher() As Boolean
        Return Nothing
    End Function

    Private Function GetValuesNew() As Hashtable
        Return Nothing
    End Function

    Public Function GetValues() As Hashtable Implements IVoucherPrint.GetValues
        Return Nothing
    End Function

    Private Function GetFormattedXml(ByVal str As Object) As String
        Return Nothing
    End Function
    Private Sub ResizeGrid(ByVal grd As GridControl)
       
    End Sub

    Private Function CalculateColumns() As Integer
        Return Nothing
    End Function

    Private Function GetExciseDetails() As Hashtable
        Return Nothing
    End Function
    Private Function GetVoucherBarCode() As Long
        Return Nothing
    End Function

    Private Function GetVATDetails() As System.Collections.Hashtable
        Return Nothing
    End Function

    Private Function GetVATAmount() As Decimal
        Return Nothing
    End Function
    Private Function GetExciseAmount() As Decimal
        Return Nothing
    End Function

    ''' <summary>
    ''' row is ByRef, so any change made to it here reaches the caller's row counter.
    ''' </summary>
    Public Sub OrderPaymentDetails(ByRef row As Integer)
       

    End Sub


    ''' <summary>
    ''' Both adjust and row are ByRef, so changes to either reach the caller.
    ''' </summary>
    Private Sub ColumnHeaders(ByRef adjust As Integer, ByRef row As Integer)


    End Sub

    Private Sub ColumnHeadersNew(ByRef row As Integer)

    End Sub

    ''' <summary>
    ''' The getter returns Nothing and the setter discards the value given.
    ''' </summary>
    Public Property DetailsTemplateFilename() As String Implements IVoucherPrint.DetailsTemplateFilename
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
          
        End Set
    End Property

End Class
