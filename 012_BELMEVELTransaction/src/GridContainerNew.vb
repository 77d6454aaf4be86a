' Fills three grids (header, details, footer) for one voucher through a voucher printer the
' factory creates, then prepares a VoucherPrintDocument from the print definition's settings and
' the selected templates, for a print preview, a direct print setup or a character-mode printer.
' The constructor loads the definition's settings into mht once. CalculateMargins, PageSetup and
' the template steps read those settings and write margins, paper size, orientation and resolution
' into pd's DefaultPageSettings. Values read through aTi fill the shared Options object that
' LoadData hands to the voucher printer. Grids must be filled by LoadData before the document is
' laid out, because ApplyInvoiceTemplates only points pd at them. VoucherPrintDocument prints by
' drawing the three grids' cell text one below the other on a single page.
Option Explicit On 

Imports System.Xml
Imports DRADEREL
Imports System.Drawing.Printing

Partial Public Class GridContainerNew : Implements IDisposable

    Public IVP As IVoucherPrint
    Public Factory As VoucherPrintFactory
    ''' <summary>
    ''' The print document that margin, paper, orientation and resolution settings are written to;
    ''' the preview, the print dialog and the templates all share it.
    ''' </summary>
    Friend WithEvents pd As VoucherPrintDocument
    Public Options As VoucherPrintOptions
    ''' <summary>
    ''' Print preview form, created anew by each Launch; its getdocument event is handled below.
    ''' </summary>
    Private WithEvents xpp As frmPrintPreview
    ''' <summary>
    ''' Voucher id taken from the factory's PrintID in the constructor.
    ''' </summary>
    Private iVoucherId As Integer
    ''' <summary>
    ''' Print definition settings from GetInvoiceParameters, keyed case-insensitively by setting or
    ''' column name; every value is a string, so the margin and page-size steps convert with CDec or
    ''' CSng.
    ''' </summary>
    Dim mht As Hashtable
    
    Dim mSVGWidth As Integer

    ''' <summary>
    ''' Raw margins in tenths of a millimetre, stored only by GetMargins.
    ''' </summary>
    Dim lMargin As Double
    Dim rMargin As Double
    Dim tMargin As Double
    Dim bMargin As Double
    Dim mWidth As Integer

    Friend WithEvents gridControl1 As Syncfusion.Windows.Forms.Grid.GridControl
    Friend WithEvents gridControl2 As Syncfusion.Windows.Forms.Grid.GridControl
    Friend WithEvents gridControl3 As Syncfusion.Windows.Forms.Grid.GridControl
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' Back the HeaderSvg and FooterSvg properties.
    ''' </summary>
    Private hSVG, fSVG As String
    ''' <summary>The printed voucher's type settings.</summary>
    Private mvtDetails As VoucherTypeDetails

    ''' <summary>
    ''' The print definition's settings (margins in tenths of a millimetre, page size and its
    ''' width and height, orientation, printer, the tags dot-matrix printing keeps), by name; a
    ''' setting the definition lacks keeps its default (A4 portrait, no margins).
    ''' </summary>
    Private Function GetInvoiceParameters(ByVal printDefinitionDetailsID As Integer) As Hashtable
        ' Case-insensitive keys let a column named LeftMargin replace the default stored under
        ' leftmargin.
        Dim parameters As New Hashtable(StringComparer.OrdinalIgnoreCase)
        ' Defaults go in first, so a missing row or a NULL column still leaves every key that
        ' CalculateMargins, PageSetup and doDosPrinting read; width 2100 and height 2970 tenths of
        ' a millimetre are 210 by 297 mm.
        For Each pair As String() In New String()() {New String() {"leftmargin", "0"}, New String() {"rightmargin", "0"}, New String() {"topmargin", "0"}, New String() {"bottommargin", "0"}, New String() {"pagesize", ""}, New String() {"width", "2100"}, New String() {"height", "2970"}, New String() {"orientation", "portrait"}, New String() {"printer", ""}, New String() {"DosATags", ""}}
            parameters(pair(0)) = pair(1)
        Next
        ' Only the first row is used, and every non-NULL column, not just the defaulted ones, is
        ' copied in as text.
        Dim dt As DataTable = New BELMEVEL.DBMisc().GetDataTableSQL("SELECT * FROM PrintDefinitionDetails WHERE ID = @p0", printDefinitionDetailsID)
        If dt.Rows.Count > 0 Then
            For Each col As DataColumn In dt.Columns
                If Not IsDBNull(dt.Rows(0)(col)) Then parameters(col.ColumnName) = CStr(dt.Rows(0)(col))
            Next
        End If
        Return parameters
    End Function

    ''' <summary>Gives the document the definition's paper and orientation.</summary>
    Private Sub SetPageInfo()
        ' PageSetup runs first because its fallback branch forces landscape; the orientation set
        ' next from the definition decides the final value, e.g. an unknown paper name with
        ' orientation portrait still ends portrait.
        PageSetup()
        pd.Voucher_PageOrientation = If(CStr(mht("orientation")).ToLower() = "landscape", PageOrientation.Landscape, PageOrientation.Portrait)
    End Sub

    ''' <summary>Lays the filled header, details and footer grids out on the document, which prints them through its templates.</summary>
    Private Sub ApplyInvoiceTemplates(ByVal doc As VoucherPrintDocument)
        ' Only references are handed over, so the grids must already be filled by LoadData, and
        ' later changes to them show on the next page drawn.
        doc.Header = gridControl1
        doc.Details = gridControl2
        doc.Footer = gridControl3
        doc.useTemplate = True
    End Sub

    ''' <summary>As ApplyInvoiceTemplates, for the template given (an extra copy's), which is marked as the one used.</summary>
    Private Sub ApplyTemplates(ByVal info As TemplateInfo, ByVal doc As VoucherPrintDocument)
        ' A Nothing template is allowed and only skips the marking.
        If info IsNot Nothing Then info.Selected = True
        ApplyInvoiceTemplates(doc)
    End Sub

#Region " Public methods/proeprties "
    ''' <summary>
    ''' InitializeComponent must run first so pd and the three grids exist before anything reads
    ''' them; the settings table is loaded once here and reused by every later print call.
    ''' </summary>
    Sub New(ByVal printFactory As VoucherPrintFactory)
        InitializeComponent()
        iVoucherId = printFactory.PrintID
        Factory = printFactory
        ' Falls back to a fresh VoucherTypeDetails when the factory has none, so later
        ' AllowDecimal and zero-amount checks never meet Nothing.
        mvtDetails = If(printFactory.voucherTypeDetail, New VoucherTypeDetails)
        Options = printFactory.PrintOptions
        mht = GetInvoiceParameters(Factory.PrintDefinitionDetailsID)

    End Sub

    Private Sub InitializeComponent()
        Me.gridControl1 = New Syncfusion.Windows.Forms.Grid.GridControl
        Me.gridControl2 = New Syncfusion.Windows.Forms.Grid.GridControl
        Me.gridControl3 = New Syncfusion.Windows.Forms.Grid.GridControl
        Me.pd = New VoucherPrintDocument

    End Sub

    ' Invokes when CallerApp calls Dispose
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Repeated calls do nothing; the flag is also set for a call with disposing False, where
        ' no grid is touched.
        If Not Me.disposedValue Then
            If disposing Then
                ' Releasing the managed resources.
                If Not (gridControl1 Is Nothing) Then gridControl1.Dispose() : gridControl1 = Nothing
                If Not (gridControl2 Is Nothing) Then gridControl2.Dispose() : gridControl2 = Nothing
                If Not (gridControl3 Is Nothing) Then gridControl3.Dispose() : gridControl3 = Nothing

            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' To be able to use the Using function
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Property HeaderSvg() As String
        Get
            Return hSVG
        End Get
        Set(ByVal Value As String)
            hSVG = Value
        End Set
    End Property

    Public Property FooterSvg() As String
        Get
            Return fSVG
        End Get
        Set(ByVal Value As String)
            fSVG = Value
        End Set
    End Property
    Public Property SVGWidth() As Integer
        Get
            Return mSVGWidth
        End Get
        Set(ByVal Value As Integer)
            mSVGWidth = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Selects the elements three g levels below the svg root and tests each one's lowercased
    ''' markup against the keyword td prefixes; the id picks which prefix is lowercased.
    ''' </summary>
    Private Sub RemoveUnwantedNodes(ByRef doc As XmlDocument, ByVal id As String)
        Dim tRows As XmlNodeList
        tRows = doc.SelectNodes("svg/g/g/g")
        Dim sBatch As String = "<td keyword=""batch"""
        Dim sBillwise As String = "<td keyword=""billwise"""
        Dim sCosting As String = "<td keyword=""costing"""
        Dim sTaxing As String = "<td keyword=""taxing"""
        Dim sInterest As String = "<td keyword=""interest"""
        Dim sParty As String = "<td keyword=""supplyplace""/>"

        If id.ToLower() = "batch" Then
            sBatch = sBatch.ToLower()
        ElseIf id.ToLower() = "billwise" Then
            sBillwise = sBillwise.ToLower()
            sParty = sParty.ToLower()
        ElseIf id.ToLower() = "costing" Then
            sCosting = sCosting.ToLower()
        ElseIf id.ToLower() = "interestdetails" Then
            sInterest = sInterest.ToLower()
        ElseIf id.ToLower() = "taxingdetails" Then
            sTaxing = sTaxing.ToLower()
        End If
        Dim tRow As XmlNode

        For Each tRow In tRows
            If tRow.OuterXml.ToLower.StartsWith(sBatch) Or _
                tRow.OuterXml.ToLower().StartsWith(sBillwise) Or _
                tRow.OuterXml.Tolower.StartsWith(sCosting) Or _
                tRow.OuterXml.Tolower.StartsWith(sInterest) Or _
                tRow.OuterXml.Tolower.StartsWith(sTaxing) Or _
                tRow.OuterXml.Tolower.StartsWith(sParty) Then
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the header SVG as given; callers store the result in GridSvg.
    ''' </summary>
    Private Function HeaderX(ByVal svg As String) As String
        Return svg
    End Function

    Private Function FooterX(ByVal svg As String) As String
        Return svg
    End Function

    ''' <summary>
    ''' Refills the three grids with HasCalledAfterSave left False.
    ''' </summary>
    Friend Sub Reset()
        LoadData()
    End Sub

    ''' <summary>
    ''' Converts the definition's margins from tenths of a millimetre to printer dots: divide by 254
    ''' to get inches, then multiply by the printer's dots per inch; e.g. leftmargin 100 at 600 dpi
    ''' gives 100 / 254 * 600 ≈ 236.2, rounded to 236. Left and right use the X resolution, top and
    ''' bottom the Y resolution.
    ''' </summary>
    Friend Sub CalculateMargins()
        Dim fX, fY As Decimal
        Dim lmarginX, lmarginY As Decimal
        Dim bmarginX, bmarginY As Decimal
        Dim rmarginX, rmarginY As Decimal
        Dim tmarginX, tmarginY As Decimal


        ' Reads the resolution current at call time, so a PrintZoom set later by the template
        ' steps affects only margins computed after it.
        fX = pd.DefaultPageSettings.PrinterResolution.X
        fY = pd.DefaultPageSettings.PrinterResolution.Y

        lmarginX = (CDec(mht("leftmargin")) / 254) * fX
        lmarginY = (CDec(mht("leftmargin")) / 254) * fY

        bmarginX = (CDec(mht("bottommargin")) / 254) * fX
        bmarginY = (CDec(mht("bottommargin")) / 254) * fY

        rmarginX = (CDec(mht("rightmargin")) / 254) * fX
        rmarginY = (CDec(mht("rightmargin")) / 254) * fY

        tmarginX = (CDec(mht("topmargin")) / 254) * fX
        tmarginY = (CDec(mht("topmargin")) / 254) * fY

        pd.Voucher_PageMargins = New Printing.Margins(CInt(lmarginX), CInt(rmarginX), _
        CInt(tmarginY), CInt(bmarginY))
    End Sub

    ''' <summary>
    ''' Uses the printer's paper whose name equals the definition's pagesize; otherwise builds a
    ''' custom size from the definition's width and height.
    ''' </summary>
    Friend Sub PageSetup()
        'If current printer does not have the pagesize defined as per the printdefinition or template borq_stdpagesize then the default to A4 size
        Dim dPSize As Printing.PaperSize
        Dim bFound As Boolean = False

        For Each dPSize In pd.PrinterSettings.PaperSizes
            ' Exact, case-sensitive name match; the default empty pagesize matches only a paper
            ' whose name is empty.
            If dPSize.PaperName = CStr(mht("pagesize")) Then
                bFound = True
                Exit For
            End If
        Next
        Dim width As Single
        Dim height As Single
        If bFound = False Or mht("pagesize") Is Nothing Then
            ' Tenths of a millimetre to points: divide by 254, then multiply by 72; the defaults
            ' 2100 by 2970 give about 595.3 by 841.9.
            width = CSng(mht("width")) / 254 * 72
            height = CSng(mht("height")) / 254 * 72
            ' Forced here, but SetPageInfo overwrites it right after when PageSetup is called from
            ' there.
            pd.Voucher_PageOrientation = PageOrientation.Landscape

            ' Keeps the current paper's Kind and replaces only its dimensions.
            pd.DefaultPageSettings.PaperSize = New PrintGridDocPaperSize(pd.DefaultPageSettings.PaperSize.Kind, width, height)
            Exit Sub
        End If

        ' dPSize still holds the matched paper because the loop exited on it.
        pd.DefaultPageSettings.PaperSize = dPSize

    End Sub

    Public Sub GetTemplateParameters(ByVal FileName As String)

    End Sub

    Private Sub Preview()
        'Set Orientation and paper source before processing svg
        '"portrait/letter Part 0" error happens "Load data" page name should not be same as Page Size(A4/a5/A3/Letter)
        CalculateMargins()
        ' Margins were computed before the paper and orientation change, from the resolution at
        ' that moment.
        SetPageInfo()
        ApplyInvoiceTemplates(pd)
    End Sub

    ''' <summary>
    ''' Reads the chosen templates through aTi to fix numeric precision, paper size and the display
    ''' Options, then builds the custom section into gridControl3 from its SVG template.
    ''' </summary>
    Private Sub ApplyInvoiceTemplatesForDirectPrint()

        Dim GridSvg As String
        Dim ti As TemplateInfo
        Dim template As XmlTemplate
        Dim invoiceTI As TemplateInfo
        'For Custom Page height get values from pretemplate onload
        invoiceTI = aTi(PAGETI)
        Dim prec As Integer
        If invoiceTI.TemplateSettings.Exists("precision") Then
            ' TryParse leaves prec at 0 when the setting is not a number.
            Integer.TryParse(invoiceTI.TemplateSettings("precision").Value, prec)
        Else
            prec = UtilityLib.GetAppSettings("vouchernumeric")
        End If

        ' With decimals allowed, a positive numeric setting on PRETI overrides the precision; e.g.
        ' precision 2 and numeric 3 give 3, while numeric 0 keeps 2.
        If mvtDetails.AllowDecimal Then
            If aTi(PRETI).TemplateSettings.Exists("numeric") AndAlso CInt(aTi(PRETI).TemplateSettings("numeric").Value) > 0 Then
                prec = CInt(aTi(PRETI).TemplateSettings("numeric").Value)
            End If
            'For direct Print we should not set landscape and Portrait
            If mht("pagesize").ToString <> "" Then
                pd.DefaultPageSettings.PaperSize = New PrintGridDocPaperSize(pd.DefaultPageSettings.PaperSize.Kind, CSng(mht("width")), CSng(mht("height")))
            End If
        Else
            ' Without decimals, the page template's own width and height size the paper, but only
            ' when that template has a precision setting.
            If Not invoiceTI Is Nothing AndAlso invoiceTI.TemplateSettings.Exists("precision") Then
                'For direct Print we should not set landscape and Portrait
                pd.DefaultPageSettings.PaperSize = New PrintGridDocPaperSize(pd.DefaultPageSettings.PaperSize.Kind, CSng(invoiceTI.TemplateSettings("width").Value), CSng(invoiceTI.TemplateSettings("height").Value))
            End If
        End If


        ' Every option below comes from the DTI template's settings; displayqty is False only for
        ' an exact "0", and a non-numeric value makes CInt throw an InvalidCastException.
        Options.displayqty = Not (aTi(DTI)("DisplayQuantity").Value = "0")
        Options.valuation = CInt(aTi(DTI)("Valuation").Value)
        Options.altqtydisp = CInt(aTi(DTI)("AltQtyDisp").Value)
        Options.ShowActualBilled = (aTi(DTI)("ShowActualBilled").Value <> "0")
        Options.Precision = CInt(aTi(DTI)("Precision").Value)
        Options.Numeric = prec
        Options.hideUnderline = CStr(aTi(DTI)("HideUnderline").Value)
        ' Either the template's ShowZeroAmountFields value or the voucher type's PrintZeroAmount
        ' turns zero amounts on; the next line does the same for quantities.
        Options.bShowZeroAmount = CStr(aTi(DTI)("ShowZeroAmountFields").Value) Or mvtDetails.PrintZeroAmount
        Options.bShowZeroQty = CStr(aTi(DTI)("ShowZeroQtyFields").Value) Or mvtDetails.PrintZeroQty
        ' A non-empty PrintZoom sets both axes of the printer resolution, which CalculateMargins
        ' uses as dots per inch on its next run.
        If aTi(DTI)("PrintZoom").Value <> "" Then
            pd.DefaultPageSettings.PrinterResolution.X = CInt(aTi(DTI)("PrintZoom").Value)
            pd.DefaultPageSettings.PrinterResolution.Y = CInt(aTi(DTI)("PrintZoom").Value)
        End If


        GridSvg = HeaderX(aTi(HTI)("SVGTemplate").Value)
        ' Width recorded before the template rebuilds the grid's rows.
        mSVGWidth = gridControl3.Width
        ti = aTi(CTI)
        ' Builds gridControl3's rows from the CTI template's SVG, using the voucher type details.
        template = New XmlTemplate(gridControl3, aTi(CTI)("SVGTemplate").Value, mvtDetails)
        template.ProcessRows()

        GridSvg = FooterX(aTi(FTI)("SVGTemplate").Value)
    End Sub

    ''' <summary>
    ''' Marks the given template selected and hands the grids to pd.
    ''' </summary>
    Private Sub ApplyTemplatesEorExtraCopies(ByVal info As TemplateInfo)
        Dim Template As TemplateInfo
        'For Extra Copies as per templates should apply all settings.
        ApplyTemplates(info, pd)
    End Sub

    ''' <summary>
    ''' Same precision, paper and Options steps as ApplyInvoiceTemplatesForDirectPrint, without
    ''' PrintZoom or template building; when both run, the later call's values stand.
    ''' </summary>
    Private Sub ApplyVoucherForDirectPrint()
        Dim invoiceTI As TemplateInfo
        invoiceTI = aTi(PAGETI)
        Dim prec As Integer
        If invoiceTI.TemplateSettings.Exists("precision") Then
            Integer.TryParse(invoiceTI.TemplateSettings("precision").Value, prec)
        Else
            prec = UtilityLib.GetAppSettings("vouchernumeric")
        End If

        If mvtDetails.AllowDecimal Then
            If aTi(PRETI).TemplateSettings.Exists("numeric") AndAlso CInt(aTi(PRETI).TemplateSettings("numeric").Value) > 0 Then
                prec = CInt(aTi(PRETI).TemplateSettings("numeric").Value)
            End If
            If (mht.ContainsKey("orientation")) Then
            End If
            If mht("pagesize").ToString <> "" Then
                pd.DefaultPageSettings.PaperSize = New PrintGridDocPaperSize(pd.DefaultPageSettings.PaperSize.Kind, CSng(mht("width")), CSng(mht("height")))
            End If
        Else
            If Not invoiceTI Is Nothing AndAlso invoiceTI.TemplateSettings.Exists("precision") Then
                pd.DefaultPageSettings.PaperSize = New PrintGridDocPaperSize(pd.DefaultPageSettings.PaperSize.Kind, CSng(invoiceTI.TemplateSettings("width").Value), CSng(invoiceTI.TemplateSettings("height").Value))
            End If
        End If

        Options.displayqty = Not (aTi(DTI)("DisplayQuantity").Value = "0")
        Options.valuation = CInt(aTi(DTI)("Valuation").Value)
        Options.altqtydisp = CInt(aTi(DTI)("AltQtyDisp").Value)
        Options.ShowActualBilled = (aTi(DTI)("ShowActualBilled").Value <> "0")
        Options.Precision = CInt(aTi(DTI)("Precision").Value)
        Options.Numeric = prec
        Options.hideUnderline = CStr(aTi(DTI)("HideUnderline").Value)
        Options.bShowZeroAmount = CStr(aTi(DTI)("ShowZeroAmountFields").Value) Or mvtDetails.PrintZeroAmount
        Options.bShowZeroQty = CStr(aTi(DTI)("ShowZeroQtyFields").Value) Or mvtDetails.PrintZeroQty
    End Sub

    ''' <summary>
    ''' Order: margins from the current resolution, fill the grids, set paper and orientation, apply
    ''' option and paper overrides from the templates, then hand the grids to pd with aTi(1) marked
    ''' selected.
    ''' </summary>
    Public Sub DirectPrint(Optional ByVal bHasCalledAfterSave As Boolean = False)
        CalculateMargins()

        ' bHasCalledAfterSave is stored on Options before the voucher printer fills the grids.
        LoadData(bHasCalledAfterSave)
        SetPageInfo()


        ApplyVoucherForDirectPrint()


        ApplyInvoiceTemplatesForDirectPrint()

        ' A positive voucherHeight opens the custom page height dialog before the grids are handed
        ' over.
        If pd.voucherHeight > 0 Then
            Using frm1 As New frmCustomPageHeight
                Dim res As DialogResult = frm1.ShowDialog()
            End Using
        End If

        ApplyTemplatesEorExtraCopies(aTi(1))

    End Sub

    ''' <summary>
    ''' Extra-copy path: it does not call LoadData, so the grids must already hold the voucher from
    ''' an earlier DirectPrint or Launch, and no page height dialog is shown.
    ''' </summary>
    Public Sub DirectPrint(ByVal info As TemplateInfo)
        CalculateMargins()

        SetPageInfo()


        ApplyVoucherForDirectPrint()


        ApplyInvoiceTemplatesForDirectPrint()


        'For Extra Copies as per templates should apply all settings.
        ApplyTemplatesEorExtraCopies(info)

    End Sub

    <Obsolete()> _
    Private Sub Apply()
        CalculateMargins()

        Dim GridSvg As String
        Dim ti As TemplateInfo

        Dim template As XmlTemplate
        GridSvg = HeaderX(aTi(HTI)("SVGTemplate").Value)
        mSVGWidth = gridControl3.Width
        ti = aTi(CTI)
        'For Splitting Custom template new code.
        template = New XmlTemplate(gridControl3, aTi(CTI)("SVGTemplate").Value, mvtDetails)

        template.ProcessRows()

        GridSvg = FooterX(aTi(FTI)("SVGTemplate").Value)

        ' Runs after the custom section is built, then passes all three grids, gridControl3
        ' included, to the voucher printer.
        LoadData()
    End Sub

    Friend Sub LoadData(Optional ByVal bHasCalledAfterSave As Boolean = False)
        ' A new voucher printer from the factory on each call; the shared Options carries this
        ' flag and every option set earlier.
        Dim VP As IVoucherPrint = Factory.CreateInstance
        Options.HasCalledAfterSave = bHasCalledAfterSave

        VP.PrintVoucher(gridControl1, gridControl2, gridControl3, Options)

    End Sub

    Private Function RenderSVG(ByVal g As Graphics, ByVal svg As String) As Integer
    End Function

    Private Sub pd_PaintHeader(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef headerHeight As Single) Handles pd.PaintHeader

    End Sub

    Private Sub pd_PaintFooter(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef footerHeight As Single) Handles pd.PaintFooter
    End Sub
    ''' <summary>
    ''' Works only when the voucher type shows a custom footer on the last page; it returns
    ''' gridControl3's ControlText after invalidating the grid, and Nothing when the flag is off,
    ''' the grid is missing or anything in the block throws.
    ''' </summary>
    Public Function GetMultiPageFooterSvg() As String
        If mvtDetails.ShowCustomFooterOnLastPage Then
            Try
                Dim invoice As DRADEREL.Voucher
                Dim template As XmlTemplate
                Dim doc As XmlDocument
                Dim grd As GridControlNew = gridControl3
                If grd Is Nothing Then Exit Function
                doc = New XmlDocument

                Dim path As String

                invoice = aTi(VTI)("voucher").Value
                grd.InvalidateGrid()
                Return grd.ControlText
            Catch ex As Exception
            End Try
        End If
    End Function

    Private Function GetSVGDocumnetHeight(ByVal svg As String) As Integer
    End Function

    Private Function GetSVGDocumentWidth(ByVal svg As String) As Integer
    End Function

#Region "Margin /PageSetup"
    ''' <summary>
    ''' Sets pd's margins with left and right both from leftmargin and top and bottom both from
    ''' bottommargin, converted to dots as in CalculateMargins, and stores the four raw margins in
    ''' the fields.
    ''' </summary>
    Private Sub GetMargins()
        Dim fX, fY As Decimal
        Dim dMarginX, dMarginY As Decimal

        fX = pd.DefaultPageSettings.PrinterResolution.X
        fY = pd.DefaultPageSettings.PrinterResolution.Y

        dMarginX = (CDec(mht("leftmargin")) / 254) * fX
        dMarginY = (CDec(mht("bottommargin")) / 254) * fY
        lMargin = CDec(mht("leftmargin"))
        rMargin = CDec(mht("rightmargin"))
        tMargin = CDec(mht("topmargin"))
        bMargin = CDec(mht("bottommargin"))

        pd.Voucher_PageMargins = New Printing.Margins(CInt(dMarginX), CInt(dMarginX), CInt(dMarginY), CInt(dMarginY))

    End Sub


    Private Sub pd_MeasureHeaderWidth(ByVal sender As Object, ByRef width As Single) Handles pd.MeasureHeaderWidth
    End Sub

    Private Sub pd_MeasureHeaderHeight(ByVal sender As Object, ByRef height As Single) Handles pd.MeasureHeaderHeight
    End Sub

    Private Sub pd_MeasureFooterHeight(ByVal sender As Object, ByRef height As Single) Handles pd.MeasureFooterHeight
    End Sub
#End Region


    Private Sub ActualDimensions(ByRef xPos As Decimal, ByRef yPos As Decimal)

    End Sub

    Private Sub xpp_getdocument(ByVal sender As Object, ByRef pd2 As VoucherPrintDocument) Handles xpp.getdocument
    End Sub

    ''' <summary>Fills the voucher's grids and shows them on the document in the print preview.</summary>
    Public Sub Launch()
        ' The grids are filled first so that both branches below show data.
        LoadData()
        xpp = New frmPrintPreview With {.GrdContainer = Me}
        ' IsValid is False when no usable printer is set, e.g. when none is installed.
        If pd.PrinterSettings.IsValid Then
            Preview()
            xpp.PrintPreviewControl1.Document = pd
        Else
            ' With no printer installed the page (A4 at 100 dpi) is drawn here and shown as the preview's picture.
            ApplyInvoiceTemplates(pd)
            Dim page As New Bitmap(827, 1169)
            Using g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                ' The margin bounds inset the 827 by 1169 page by 50 pixels per side, so 827 - 100
                ' = 727 and 1169 - 100 = 1069; _PrintPage reads only the graphics and margin
                ' bounds, so the Nothing page settings go unread.
                pd._PrintPage(New PrintPageEventArgs(g, New Rectangle(50, 50, 727, 1069), New Rectangle(0, 0, 827, 1169), Nothing))
            End Using
            xpp.PrintPreviewControl1.BackgroundImage = page
        End If
        xpp.ShowDialog()
        ' ShowDialog returns when the preview closes, after which the form is released.
        xpp.Dispose()
    End Sub

    Friend Function svgReplacement(ByVal svg As String) As String
    End Function

#Region "Painting Methods Only"
    ''' <summary>
    ''' Same precision, paper and Options steps as the direct-print methods, then clears child
    ''' controls from gridControl3 and tries the character-mode printer path.
    ''' </summary>
    Friend Sub Print()
        Dim res As DialogResult
        Dim invoiceTI As TemplateInfo
        'For Custom Page height get values from pretemplate onload
        invoiceTI = aTi(PAGETI)
        Dim prec As Integer
        If invoiceTI.TemplateSettings.Exists("precision") Then
            Integer.TryParse(invoiceTI.TemplateSettings("precision").Value, prec)
        Else
            prec = UtilityLib.GetAppSettings("vouchernumeric")
        End If

        If mvtDetails.AllowDecimal Then
            If aTi(PRETI).TemplateSettings.Exists("numeric") AndAlso CInt(aTi(PRETI).TemplateSettings("numeric").Value) > 0 Then
                prec = CInt(aTi(PRETI).TemplateSettings("numeric").Value)
            End If
            '"portrait/letter Part 0" error happens "Load data" page name should not be same as Page Size(A4/a5/A3/Letter)
            If mht("pagesize").ToString <> "" Then
                pd.DefaultPageSettings.PaperSize = New PrintGridDocPaperSize(pd.DefaultPageSettings.PaperSize.Kind, CSng(mht("width")), CSng(mht("height")))
            End If
        Else
            If Not invoiceTI Is Nothing AndAlso invoiceTI.TemplateSettings.Exists("precision") Then
                pd.DefaultPageSettings.PaperSize = New PrintGridDocPaperSize(pd.DefaultPageSettings.PaperSize.Kind, CSng(invoiceTI.TemplateSettings("width").Value), CSng(invoiceTI.TemplateSettings("height").Value))
            End If
        End If


        Options.displayqty = Not (aTi(DTI)("DisplayQuantity").Value = "0")
        Options.valuation = CInt(aTi(DTI)("Valuation").Value)
        Options.altqtydisp = CInt(aTi(DTI)("AltQtyDisp").Value)
        Options.ShowActualBilled = (aTi(DTI)("ShowActualBilled").Value <> "0")
        Options.Precision = CInt(aTi(DTI)("Precision").Value)
        Options.Numeric = prec
        Options.hideUnderline = CStr(aTi(DTI)("HideUnderline").Value)
        Options.bShowZeroAmount = CStr(aTi(DTI)("ShowZeroAmountFields").Value) Or mvtDetails.PrintZeroAmount
        Options.bShowZeroQty = CStr(aTi(DTI)("ShowZeroQtyFields").Value) Or mvtDetails.PrintZeroQty
        If aTi(DTI)("PrintZoom").Value <> "" Then
            pd.DefaultPageSettings.PrinterResolution.X = CInt(aTi(DTI)("PrintZoom").Value)
            pd.DefaultPageSettings.PrinterResolution.Y = CInt(aTi(DTI)("PrintZoom").Value)
        End If

        Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = gridControl3
        If grd Is Nothing Then Exit Sub
        ' Removes controls hosted on the footer grid before the grid is read for the footer text.
        grd.Controls.Clear()

        If mvtDetails.ShowCustomFooterOnLastPage Then
            GetMultiPageFooterSvg()
        End If

        ' When doDosPrinting returns False, the method ends without printing anything further.
        If doDosPrinting() = True Then
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Maps the print_cpi value to the code passed to DosUtility.cpi: 10 gives 3, 12 gives 4, 17
    ''' gives 5, and anything else, e.g. 15 or an empty string, falls back to 4.
    ''' </summary>
    Private Function ConvertStringToCPI(ByVal value As String) As Integer
        If value = "10" Then
            Return 3 'c10cpi
        ElseIf value = "12" Then
            Return 4 'c12cpi
        ElseIf value = "17" Then
            Return 5 'c17cpi
        End If

        ' Other cases
        Return 4 'c12cpi
    End Function

    Friend Function doDosPrinting() As Boolean
        ' mht always holds a printer key, defaulting to an empty string, so ToString never meets
        ' Nothing.
        Dim printer As String = mht("printer").ToString()
        Dim bndp As New UtilityLibForms.NetworkDrives.ByteOutputNetworkDriveProvider()
        ' Any non-zero result leads on to printing, and the Finally then unmaps the drive even if
        ' printing throws; a zero result returns False without calling Unmap.
        Dim driveMappedResult As Int32 = bndp.MapDrive(printer)
        If driveMappedResult <> 0 Then
            Try
            Dim svg = String.Empty
            Dim ev As New PrintGridDocEventArgs
            ev.PageDomDocument = Factory.PrintDocumentDom
            ' A one-row footer grid means the custom template's SVG is printed as it stands;
            ' otherwise the voucher is rendered again to text through TemplateToString, and CType
            ' throws if the factory's instance is not one.
            If gridControl3 IsNot Nothing AndAlso gridControl3.RowCount = 1 Then
                Dim custTI As TemplateInfo = aTi(CTI)
                If custTI IsNot Nothing AndAlso custTI.TemplateSettings.Exists("SVGTemplate") AndAlso Not String.IsNullOrEmpty(custTI.TemplateSettings.Item("SVGTemplate").Value) Then
                    svg = custTI.TemplateSettings("SVGTemplate").Value
                    custTI.Selected = True
                End If
            Else
                Dim tts As TemplateToString = CType(Factory.CreateInstance, TemplateToString)
                tts.PrintVoucher(gridControl1, gridControl2, gridControl3, Options)
                svg = tts.Output
            End If
            ' A non-empty DosATags value is passed to RemoveKeywords as its second argument.
            If Not String.IsNullOrEmpty(mht("DosATags")) Then
                svg = PrintGridDoc.RemoveKeywords(svg, mht("DosATags").ToString())
            Else
                svg = PrintGridDoc.RemoveKeywords(svg)
            End If
            DOSUTILITYLib.DosUtility.md(printer)
            ' The cleaned SVG replaces the page DOM's content, so the XPath queries below search
            ' this voucher's markup, using the a prefix from the event args' namespace manager.
            ev.PageDomDocument.LoadXml(svg)
            Dim cpiTag = ev.PageDomDocument.SelectSingleNode("//*/a:print_cpi", ev.NamespaceManager)
            ' The cpi is sent only when print_cpi carries a nodename attribute; then every element
            ' that contains an update element with fromid print_cpi is removed from the page
            ' before printing.
            If cpiTag IsNot Nothing AndAlso cpiTag.Attributes IsNot Nothing AndAlso cpiTag.Attributes("nodename") IsNot Nothing Then
                DOSUTILITYLib.DosUtility.cpi(ConvertStringToCPI(cpiTag.Attributes("nodename").Value))
                Dim cpiTag17 = ev.PageDomDocument.SelectNodes("//*[local-name()='update' and @fromid='print_cpi']/..", ev.NamespaceManager)
                If cpiTag17 IsNot Nothing AndAlso cpiTag17.Count > 0 Then
                    For Each cpitagNode As XmlNode In cpiTag17
                        cpitagNode.ParentNode.RemoveChild(cpitagNode)
                    Next
                End If
            End If
            Dim softComp = ev.PageDomDocument.SelectSingleNode("//*/a:print_snormal", ev.NamespaceManager)
            DOSUTILITYLib.DosUtility.selectCartimex()
            ' What is sent is CleanSVG applied to the DOM after the cpi nodes have been removed.
            DOSUTILITYLib.DosUtility.print(PrintGridDoc.CleanSVG(ev.PageDomDocument))
            DOSUTILITYLib.DosUtility.selectCartimex()
            Return True
            Finally
                bndp.Unmap()
            End Try
        End If
        Return False
    End Function
    ''' <summary>
    ''' Copies pd's margins to the given document so it prints with the same margins, then prints
    ''' only when the dialog returns OK; AllowSomePages lets the user pick a page range.
    ''' </summary>
    Friend Sub ShowPrintDialog(ByVal doc As PrintDocument)
        Dim printDialog As New PrintDialog()

        doc.DefaultPageSettings.Margins = pd.DefaultPageSettings.Margins

        printDialog.UseEXDialog = True
        printDialog.Document = doc
        printDialog.AllowSomePages = True

        printDialog.Document = doc
        If printDialog.ShowDialog() = DialogResult.OK Then
            doc.Print()
        End If

    End Sub

    Friend Sub ShowPrintDialog()
        ShowPrintDialog(pd)
    End Sub
#End Region

End Class

''' <summary>
''' Print document that draws the header, details and footer grids assigned by GridContainerNew on
''' one page, with margins and orientation exposed as wrappers over DefaultPageSettings.
''' </summary>
Public Class VoucherPrintDocument
    Inherits System.Drawing.Printing.PrintDocument

    Public Header As Syncfusion.Windows.Forms.Grid.GridControl
    Public Details As Syncfusion.Windows.Forms.Grid.GridControl
    Public Footer As Syncfusion.Windows.Forms.Grid.GridControl
    Public FooterStartPosition As Integer
    Public mCurrentPage As Integer
    Public TotalPage As Integer
    Public mFooterHeight As Integer
    Public mDetailsHeight As Integer
    Public mDetailsRowPerPage As ArrayList
    Public useTemplate As Boolean
    Public mWidth As Integer
    Public mRepeatedRows As Integer
    Public mTemplateParameters As TemplateParameters
    ''' <summary>
    ''' Checked by DirectPrint; a positive value opens the custom page height dialog.
    ''' </summary>
    Public voucherHeight As Single

    ''' <summary>The page margins the voucher prints with.</summary>
    Public Property Voucher_PageMargins() As Printing.Margins
        Get
            Return DefaultPageSettings.Margins
        End Get
        Set(ByVal value As Printing.Margins)
            DefaultPageSettings.Margins = value
        End Set
    End Property

    Public Property Voucher_PageOrientation() As PageOrientation
        Get
            ' Maps the DefaultPageSettings Landscape flag to and from PageOrientation.
            Return If(DefaultPageSettings.Landscape, PageOrientation.Landscape, PageOrientation.Portrait)
        End Get
        Set(ByVal value As PageOrientation)
            DefaultPageSettings.Landscape = (value = PageOrientation.Landscape)
        End Set
    End Property

    Public Event PaintHeader(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef headerHeight As Single)
    Public Event PaintFooter(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef footerHeight As Single)
    Public Event MeasureHeaderHeight(ByVal sender As Object, ByRef height As Single)
    Public Event MeasureFooterHeight(ByVal sender As Object, ByRef height As Single)
    Public Event MeasureHeaderWidth(ByVal sender As Object, ByRef width As Single)

    ''' <summary>Draws the grid's cells (their text, in their columns' widths) from X, Y; the height drawn.</summary>
    Private Function PaintGrid(ByVal grd As Syncfusion.Windows.Forms.Grid.GridControl, ByVal g As Graphics, ByVal X As Integer, ByVal Y As Integer, ByVal bDetails As Boolean) As Integer
        ' A missing grid takes no space, so _PrintPage simply moves on to the next section.
        If grd Is Nothing Then Return 0
        Dim top As Integer = Y
        Using font As New Font("Arial", 9), bold As New Font("Arial", 9, FontStyle.Bold)
            ' Rows and columns are drawn from 1, so row and column 0 are skipped; on the details
            ' grid, row 1 is bold.
            For r As Integer = 1 To grd.RowCount
                Dim left As Integer = X
                For c As Integer = 1 To grd.ColCount
                    Dim cell As Syncfusion.Windows.Forms.Grid.GridStyleInfo = grd(r, c)
                    ' Right-aligned cells draw at the far edge; every other alignment, centre
                    ' included, draws at the near edge.
                    Dim align As New StringFormat With {.Alignment = If(cell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near)}
                    g.DrawString(cell.Text, If(bDetails AndAlso r = 1, bold, font), Brushes.Black, New RectangleF(left, Y, grd.ColWidths(c), grd.RowHeights(r)), align)
                    left += grd.ColWidths(c)
                Next
                Y += grd.RowHeights(r)
            Next
        End Using
        ' Returns the sum of the row heights; e.g. rows of 20 and 25 give 45.
        Return Y - top
    End Function

    Private Function GetRepeatedRows() As Integer
        Return 0
    End Function

    Private Sub ResetRowHeights(ByVal grd As Syncfusion.Windows.Forms.Grid.GridControl)
    End Sub

    Private Sub PrintBitmap(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    End Sub

    Private Function CalculateTotalPageCount(ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) As Integer
        Return 0
    End Function

    Private Sub _QueryPageSettings(ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
    End Sub

    ''' <summary>Prints the header, the details and the footer one below the other within the margins.</summary>
    Friend Sub _PrintPage(ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Each section starts 10 units below the previous one; e.g. a top margin of 50 and a
        ' 60-high header put the details at 120.
        Dim y As Integer = ev.MarginBounds.Top
        y += PaintGrid(Header, ev.Graphics, ev.MarginBounds.Left, y, False) + 10
        y += PaintGrid(Details, ev.Graphics, ev.MarginBounds.Left, y, True) + 10
        PaintGrid(Footer, ev.Graphics, ev.MarginBounds.Left, y, False)
        ' Always a single page, however many rows the details grid has.
        ev.HasMorePages = False
    End Sub

    Private Sub VoucherPrintDocument_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
    End Sub

    Private Sub VoucherPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Me.PrintPage
        ' Real printing and Launch's no-printer picture share this same drawing.
        _PrintPage(e)
    End Sub

    Private Sub VoucherPrintDocument_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
    End Sub
End Class
