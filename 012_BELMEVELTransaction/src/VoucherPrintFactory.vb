#Region "Imports"
Imports System.Data
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports
#End Region

Public Class VoucherPrintFactory
    Public voucherTypeDetail As VoucherTypeDetails
    Public config As VoucherPrintOptions
    Public PageSettings As PageSettings
    Public VouchersID As Integer
    Public PrintInVoucherFormat As Boolean
    ''' <summary>The kind of document printed ("Sales", ...); names its print settings.</summary>
    Public ProductType As String
    Public voucher As DRADEREL.Voucher

    Private dtBankDetails As DataTable
    Public mTemplateParameters As TemplateParameters
    ''' <summary>The print definition (page, margins, printer) the voucher prints with.</summary>
    Public PrintDefinitionDetailsID As Integer
    ''' <summary>The printed page as an SVG document.</summary>
    Public ReadOnly PrintDocumentDom As New System.Xml.XmlDocument

    ''' <summary>The voucher printed.</summary>
    Public ReadOnly Property PrintID() As Integer
        Get
            Return VouchersID
        End Get
    End Property

    Public ReadOnly Property PrintOptions() As VoucherPrintOptions
        Get
            Return config
        End Get
    End Property

    ''' <summary>The voucher's print class: it prints through the templates and gives the page as text too.</summary>
    Public Function CreateInstance() As IVoucherPrint
        Return New TemplateToString With {.v = voucher}
    End Function

    ''' <summary>The print of the saved voucher with that ID (the voucher read from the database).</summary>
    Public Sub New(ByVal iVouchersID As Integer)
        Me.New(iVouchersID, DRADEREL.Voucher.GetVoucher(iVouchersID))
    End Sub

    Public Sub New(ByVal iVouchersID As Integer, ByVal inv As DRADEREL.Voucher)
        Me.New(iVouchersID, inv, Nothing)
    End Sub

    Public Sub New(ByVal iVouchersID As Integer, ByVal inv As DRADEREL.Voucher, ByVal VT As VoucherTypeDetails)
        MyBase.New()
        VouchersID = iVouchersID
        voucher = inv
        voucherTypeDetail = VT
        config = GetVoucherPrintOptions()
    End Sub

    Private Sub SetTemplateParameters()

    End Sub

    Private Sub GetTemplateParameters(ByVal FileName As String)

    End Sub

    ''' <summary>The voucher's print options (the defaults: narrations printed).</summary>
    Private Function GetVoucherPrintOptions() As VoucherPrintOptions
        Return New VoucherPrintOptions With {.VoucherId = VouchersID, .IsNarrations = True}
    End Function


    Public Sub SavePageSettings(ByVal ps As PageSettings, Optional ByVal Flag As Boolean = False)

    End Sub

    Private Function LoadPageSettings() As PageSettings

        Return Nothing
    End Function

    Private Sub SaveVoucherPrintOptions(ByVal options As VoucherPrintOptions)

    End Sub

    ''' <summary>
    ''' No Return statement, so the result is 0.
    ''' </summary>
    Private Function GetBankLedgerID() As Integer

    End Function

    ''' <summary>
    ''' Always DialogResult.None, which is neither OK nor Cancel.
    ''' </summary>
    Public Function ShowConfigurationDialog() As DialogResult
        Return DialogResult.None
    End Function

    ''' <summary>Shows the voucher's print preview, from which it can be printed.</summary>
    Public Sub ShowPreviewDialog()
        Using container As New GridContainerNew(Me)
            container.Launch()
        End Using
    End Sub

    ''' <summary>
    ''' A call to Print with no argument binds to this public overload, because the private
    ''' TemplateInfo overload needs an argument.
    ''' </summary>
    Public Sub Print(Optional ByVal bHasCalledAfterSave As Boolean = False)
    End Sub

    Private Sub Print(ByVal info As TemplateInfo)
    End Sub

    Public Sub doPrintingForExtraCopies()
    End Sub
    Private Sub GetDocument(ByVal sender As Object, ByRef pd As SVGPrintDocument)
    End Sub
End Class
