#Region "Imports"
Imports System
Imports System.Collections
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Xml
Imports ADODB
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports
Imports GridExtensions
#End Region

''' <summary>
''' Implements IVoucherPrint, but every member here returns at once or returns a default, so
''' printing through this class lays out no grid.
''' </summary>
Public Class AccountsPrinting
    Implements IVoucherPrint
    Implements IDisposable

    Public v As DRADEREL.Voucher
    Friend svgWidth As Decimal
    Private TotalAmount As Decimal
    Dim VoucherTypeDetail As VoucherTypeDetails
    Dim settings As VoucherPrintOptions

    Private HeaderGrid, DetailsGrid, FooterGrid As GridControl
    Private totalActualQuantityColumn As Decimal
    Private totalBilledQuantityColumn As Decimal
    Private totalActualQuantity As Decimal
    Private totalBilledQuantity As Decimal
    Private Symbol As String
    Private DecimalPlaces As Integer
    Private pd As VoucherPrintDocument

    Private rs As Recordset
    Private LedgersArraylist As ArrayList
    Private tempList As String
    Private Const fntsize As Integer = 8
    Private SingleColumn As Boolean
    Private mDetailsTemplateFilename As String

    Public Property PaintDetails() As Boolean Implements IVoucherPrint.PaintDetails
        Get
            ' Always False, and the setter discards the value, so details are never reported as
            ' painted.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Private Sub ShowBillWiseCostCentreDetails(ByVal rsvoucher As Recordset, ByRef row As Integer, ByVal grd As GridControl)
        Exit Sub
    End Sub
    ''' <summary>
    ''' With no As clause this returns Object, and it is always Nothing.
    ''' </summary>
    Private Function CrDrNoteDetails(ByRef row As Integer, ByVal baseCurrencyDecimalPlace As Integer)
        Return Nothing
    End Function
    Private Sub JrnlRevMemoDetails(ByRef row As Integer, ByVal baseCurrencyDecimalPlace As Integer)
        Exit Sub
    End Sub
    Private Sub JrnlRevMemoFooter(ByRef CrAmount As Decimal, ByRef DrAmount As Decimal)
        Exit Sub
    End Sub
    Private Sub PymtRcptDetails(ByRef row As Integer)
        Exit Sub
    End Sub
    Private Sub PhyStkDetails(ByVal rsitemdetails As ADODB.Recordset, ByRef row As Integer, ByVal baseCurrencyDecimalPlace As Integer, ByRef StkJrTotal As Decimal, ByRef StkJrTotalQty As Decimal, ByRef iFactor As Integer, ByRef sBaseUnite As String)
        Exit Sub
    End Sub
    Private Sub ResizeGrid(ByVal grd As GridControl)
        Exit Sub
    End Sub
    Private Function GetBillType(ByVal type As Integer) As String
        Return Nothing
    End Function
    Private Function SplitString(ByVal str As String) As ArrayList
        Return Nothing
    End Function
    Private Sub ShowHeaderBorders(ByVal row As Integer)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Returns at once; none of the passed grids, the document or the factory is kept in a field.
    ''' </summary>
    Public Sub GetData(ByVal factory As VoucherPrintFactory, ByVal pd1 As VoucherPrintDocument, ByVal gridHeader As GridControl, ByVal gridDetails As GridControl, ByVal gridFooter As GridControl, ByVal gridExtra As MyGridControl, ByVal gridExtra1 As MyGridControl)
        Exit Sub
    End Sub


    Public Sub PrintVoucher(ByVal gridHeader As GridControl, ByVal gridDetails As GridControl, ByVal gridFooter As GridControl, ByVal options As VoucherPrintOptions) Implements IVoucherPrint.PrintVoucher
        HeaderGrid = gridHeader
        DetailsGrid = gridDetails
        FooterGrid = gridFooter
        settings = options
        LoadData()
    End Sub

    Public Sub LoadData() Implements IVoucherPrint.LoadData
        Exit Sub

    End Sub

    Public Sub SetupGridHeader() Implements IVoucherPrint.SetupGridHeader
        Exit Sub
    End Sub

    Private Sub StockJournalDetails(ByVal row As Integer)
        Exit Sub
    End Sub

    Public Sub SetupGridDetails() Implements IVoucherPrint.SetupGridDetails
        Exit Sub
    End Sub

    Public Sub SetupGridFooter() Implements IVoucherPrint.SetupGridFooter
        Exit Sub
    End Sub

    Public Sub ResizeGrids() Implements IVoucherPrint.ResizeGrids
        Exit Sub
    End Sub

    Public Function IsTemplateEnabled() As Boolean Implements IVoucherPrint.IsTemplateEnabled
        ' Nothing converts to False for a Boolean, so templates always read as disabled.
        Return Nothing
    End Function
    Public Sub AdjustColumnWidths() Implements IVoucherPrint.AdjustColumnWidths
        Exit Sub
    End Sub

    Public Sub OnCustomTagPaint(ByVal sender As Object, ByVal node As XmlNode, ByVal g As Graphics) Implements IVoucherPrint.OnCustomTagPaint
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns Nothing rather than an empty string, so callers get a null SVG.
    ''' </summary>
    Public Function GetHeaderSVG() As String Implements IVoucherPrint.GetHeaderSVG
        Return Nothing
    End Function
    Public Function GetFooterSVG() As String Implements IVoucherPrint.GetFooterSVG
        Return Nothing
    End Function

    Private Function GetFormattedXml(ByVal str As Object) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty Hashtable.
    ''' </summary>
    Public Function GetValues() As Hashtable Implements IVoucherPrint.GetValues
        Return Nothing
    End Function

    ''' <summary>
    ''' The getter always gives Nothing and the setter does not write mDetailsTemplateFilename.
    ''' </summary>
    Public Property DetailsTemplateFilename() As String Implements IVoucherPrint.DetailsTemplateFilename
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

#Region " IDisposable Support "
    Private disposedValue As Boolean = False

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    End Sub

#End Region
    ''' <summary>
    ''' Neither Dispose overload touches rs or the grids, and disposedValue stays False.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
