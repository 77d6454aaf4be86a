' Fills three Syncfusion grids with a printed accounting voucher. PrintVoucher stores the header,
' details and footer grids and the print options, then calls LoadData, which does nothing unless v
' is a GeneralVoucher and a header grid has been given. LoadData lays out each grid through its
' Setup method before writing cells, and looks names up by ID in the VoucherType, LEDGER and
' tblStockItem tables. Each accounting allocation becomes one row under the Particulars, Debit and
' Credit captions, followed by an indented row for each of its stock items. Debit and credit are
' summed as it goes for the footer's totals and amount in words.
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
''' Prints an accounting voucher: its header (company, type, number, date, reference), its lines
''' (ledger, debit or credit, stock items) and its footer (totals, amount in words, narration) in
''' three grids. Most members still return at once or return a default.
''' </summary>
Public Class AccountsPrinting
    Implements IVoucherPrint
    Implements IDisposable

    ''' <summary>
    ''' Must hold a DRADEREL.GeneralVoucher for LoadData to print anything; any other Voucher
    ''' subtype, or Nothing, leaves the grids untouched.
    ''' </summary>
    Public v As DRADEREL.Voucher
    Friend svgWidth As Decimal
    ''' <summary>
    ''' Set by LoadData to the debit total, which is also the figure written out in words.
    ''' </summary>
    Private TotalAmount As Decimal
    Dim VoucherTypeDetail As VoucherTypeDetails
    Dim settings As VoucherPrintOptions

    ''' <summary>
    ''' Assigned by PrintVoucher; LoadData and the three Setup methods write into these grids, so
    ''' they must be set first.
    ''' </summary>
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

    ''' <summary>
    ''' Reads as False whatever is assigned, because the setter keeps nothing.
    ''' </summary>
    Public Property PaintDetails() As Boolean Implements IVoucherPrint.PaintDetails
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Private Sub ShowBillWiseCostCentreDetails(ByVal rsvoucher As Recordset, ByRef row As Integer, ByVal grd As GridControl)
        Exit Sub
    End Sub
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
    Public Sub GetData(ByVal factory As VoucherPrintFactory, ByVal pd1 As VoucherPrintDocument, ByVal gridHeader As GridControl, ByVal gridDetails As GridControl, ByVal gridFooter As GridControl, ByVal gridExtra As MyGridControl, ByVal gridExtra1 As MyGridControl)
        Exit Sub
    End Sub


    ''' <summary>
    ''' The grids and options are stored before LoadData runs, because LoadData exits when
    ''' HeaderGrid is Nothing and reads settings to decide on the optional rows.
    ''' </summary>
    Public Sub PrintVoucher(ByVal gridHeader As GridControl, ByVal gridDetails As GridControl, ByVal gridFooter As GridControl, ByVal options As VoucherPrintOptions) Implements IVoucherPrint.PrintVoucher
        HeaderGrid = gridHeader
        DetailsGrid = gridDetails
        FooterGrid = gridFooter
        settings = options
        LoadData()
    End Sub

    ''' <summary>Fills the header, details and footer grids from the voucher v (an accounting voucher).</summary>
    Public Sub LoadData() Implements IVoucherPrint.LoadData
        Dim gv As DRADEREL.GeneralVoucher = TryCast(v, DRADEREL.GeneralVoucher)
        ' Exits before touching any grid when v is not a GeneralVoucher or no header grid has been
        ' given.
        If gv Is Nothing OrElse HeaderGrid Is Nothing Then Exit Sub
        Dim db As New BELMEVEL.DBMisc
        SetupGridHeader()
        ' Row 1 shows whatever BELMEVEL.GetDatabase() returns.
        HeaderGrid(1, 1).Text = BELMEVEL.GetDatabase()
        ' The type name is read from VoucherType with @p0 bound to the type ID. Concatenating with
        ' an empty string turns a Nothing result into an empty string before CStr, so an unknown
        ' type prints as " No. " plus the number. For example, type Journal and number 15 give
        ' "Journal No. 15".
        HeaderGrid(2, 1).Text = CStr(db.ExecuteQueryReturnField("SELECT Name FROM VoucherType WHERE VoucherType_Id = @p0", gv.VoucherTypeID) & "") & " No. " & gv.VoucherNumber
        ' The dd-MMM-yyyy format prints a two-digit day, the current culture's abbreviated month
        ' name and a four-digit year.
        HeaderGrid(2, 2).Text = "Dated " & gv.VoucherDate.ToString("dd-MMM-yyyy")
        ' The reference row prints when no options were passed, when VoucherRef is on, or whenever
        ' the reference is non-empty. Row 3 stays blank only when VoucherRef is off and the
        ' reference is empty; VoucherRef on with an empty reference prints a bare "Ref: ".
        If settings Is Nothing OrElse settings.VoucherRef OrElse gv.Reference <> String.Empty Then HeaderGrid(3, 1).Text = "Ref: " & gv.Reference
        ' SetupGridDetails resets RowCount to 1, the caption row, so the first allocation lands on
        ' row 2 and rows left from an earlier call are dropped.
        SetupGridDetails()
        Dim debit, credit As Decimal
        For Each AA As DRADEREL.AccountingAllocation In gv.AccountingAllocations
            ' Each allocation appends one row by growing RowCount by one and then writing to that
            ' new last row.
            Dim r As Integer = DetailsGrid.RowCount + 1
            DetailsGrid.RowCount = r
            DetailsGrid(r, 1).Text = CStr(db.ExecuteQueryReturnField("SELECT Name FROM LEDGER WHERE ID = @p0", AA.LedgerID) & "")
            ' The amount goes in column 2 (Debit) when IsDeemedPositive is set, otherwise in
            ' column 3 (Credit). N2 gives two decimals with group separators, so 1234.5 prints as
            ' 1,234.50 under an en-US culture.
            DetailsGrid(r, If(AA.IsDeemedPositive, 2, 3)).Text = AA.Amount.ToString("N2")
            DetailsGrid(r, If(AA.IsDeemedPositive, 2, 3)).HorizontalAlignment = GridHorizontalAlignment.Right
            If AA.IsDeemedPositive Then debit += AA.Amount Else credit += AA.Amount
            ' Stock items follow their allocation as indented rows in column 1 only, with Debit
            ' and Credit left blank. Quantity 2.5, rate 40 and amount 100 print as "2.5 x 40.00 =
            ' 100.00" after the item name. The "0.##" format drops trailing zeros, so a quantity
            ' of 2 prints as "2".
            For Each IA As DRADEREL.InventoryAllocation In AA.List_InventoryAllocations
                DetailsGrid.RowCount += 1
                DetailsGrid(DetailsGrid.RowCount, 1).Text = "    " & CStr(db.ExecuteQueryReturnField("SELECT Name FROM tblStockItem WHERE ID = @p0", IA.StockItemID) & "") & "  " & IA.Quantity.ToString("0.##") & " x " & IA.Rate.ToString("N2") & " = " & IA.Amount.ToString("N2")
            Next
        Next
        ' Only the debit total feeds the words line; the credit total appears only in the footer's
        ' column 3.
        TotalAmount = debit
        SetupGridFooter()
        FooterGrid(1, 1).Text = "Total"
        FooterGrid(1, 2).Text = debit.ToString("N2")
        FooterGrid(1, 3).Text = credit.ToString("N2")
        ' Row 2 holds the debit total converted by Num2Words.Convert; SetupGridFooter made this
        ' row twice as tall as row 1.
        FooterGrid(2, 1).Text = "Amount (in words): " & New Num2Words().Convert(TotalAmount)
        ' The narration prints when no options were passed or IsNarrations is on;
        ' VoucherPrintFactory's default options turn IsNarrations on.
        If settings Is Nothing OrElse settings.IsNarrations Then FooterGrid(3, 1).Text = "Narration: " & gv.Narration
    End Sub

    ''' <summary>Three rows of two columns: company; voucher type and number, date; reference.</summary>
    Public Sub SetupGridHeader() Implements IVoucherPrint.SetupGridHeader
        HeaderGrid.ColCount = 2
        HeaderGrid.RowCount = 3
        ' Header widths of 400 and 200 add up to 600, the same total as the details and footer
        ' columns (400 + 100 + 100).
        HeaderGrid.ColWidths(1) = 400
        HeaderGrid.ColWidths(2) = 200
    End Sub

    Private Sub StockJournalDetails(ByVal row As Integer)
        Exit Sub
    End Sub

    ''' <summary>The column captions Particulars, Debit, Credit; a row per line follows.</summary>
    Public Sub SetupGridDetails() Implements IVoucherPrint.SetupGridDetails
        DetailsGrid.ColCount = 3
        DetailsGrid.RowCount = 1
        DetailsGrid.ColWidths(1) = 400
        DetailsGrid.ColWidths(2) = 100
        DetailsGrid.ColWidths(3) = 100
        DetailsGrid(1, 1).Text = "Particulars"
        DetailsGrid(1, 2).Text = "Debit"
        DetailsGrid(1, 3).Text = "Credit"
        DetailsGrid(1, 2).HorizontalAlignment = GridHorizontalAlignment.Right
        DetailsGrid(1, 3).HorizontalAlignment = GridHorizontalAlignment.Right
    End Sub

    ''' <summary>The totals row, the amount in words (two lines high) and the narration, in the details' columns.</summary>
    Public Sub SetupGridFooter() Implements IVoucherPrint.SetupGridFooter
        ' Uses the same three column widths as the details grid, so the totals sit under the Debit
        ' and Credit columns.
        FooterGrid.ColCount = 3
        FooterGrid.RowCount = 3
        FooterGrid.ColWidths(1) = 400
        FooterGrid.ColWidths(2) = 100
        FooterGrid.ColWidths(3) = 100
        ' Doubles row 1's height as it is at this moment, so any later change to row 1 does not
        ' carry over to row 2.
        FooterGrid.RowHeights(2) = FooterGrid.RowHeights(1) * 2
        FooterGrid(1, 2).HorizontalAlignment = GridHorizontalAlignment.Right
        FooterGrid(1, 3).HorizontalAlignment = GridHorizontalAlignment.Right
    End Sub

    Public Sub ResizeGrids() Implements IVoucherPrint.ResizeGrids
        Exit Sub
    End Sub

    ''' <summary>
    ''' Return Nothing in a Boolean function yields False.
    ''' </summary>
    Public Function IsTemplateEnabled() As Boolean Implements IVoucherPrint.IsTemplateEnabled
        Return Nothing
    End Function
    Public Sub AdjustColumnWidths() Implements IVoucherPrint.AdjustColumnWidths
        Exit Sub
    End Sub

    Public Sub OnCustomTagPaint(ByVal sender As Object, ByVal node As XmlNode, ByVal g As Graphics) Implements IVoucherPrint.OnCustomTagPaint
        Exit Sub
    End Sub

    Public Function GetHeaderSVG() As String Implements IVoucherPrint.GetHeaderSVG
        Return Nothing
    End Function
    Public Function GetFooterSVG() As String Implements IVoucherPrint.GetFooterSVG
        Return Nothing
    End Function

    Private Function GetFormattedXml(ByVal str As Object) As String
        Return Nothing
    End Function

    Public Function GetValues() As Hashtable Implements IVoucherPrint.GetValues
        Return Nothing
    End Function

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
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
