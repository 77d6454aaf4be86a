Imports System
Imports System.Xml
Imports System.Collections
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction.Common
Imports System.Drawing.Printing
Imports System.Drawing
Imports Syncfusion.Windows.Forms.Grid.Grouping

''' <summary>
''' A structure holding grid, Margins and PaperSize references; copying it shares the same
''' objects rather than cloning them.
''' </summary>
Public Structure PrintingInfo
    Public HeaderGrid As Syncfusion.Windows.Forms.Grid.GridControl
    Public DetailsGrid As Syncfusion.Windows.Forms.Grid.GridControl
    Public FooterGrid As Syncfusion.Windows.Forms.Grid.GridControl
    Public ExciseGrid1 As Syncfusion.Windows.Forms.Grid.GridControl
    Public ExciseGrid2 As Syncfusion.Windows.Forms.Grid.GridControl
    ''' <summary>
    ''' The SVG text is kept as strings here, separately from the grids it is printed with.
    ''' </summary>
    Public HeaderSVG As String
    Public FooterSVG As String
    Public Margins As Margins
    Public PaperSize As PaperSize
End Structure
''' <summary>
''' All three parts are plain strings; nothing here parses or checks them. A template's settings
''' are read by name (ti("Precision").Value); Selected marks the template a print used.
''' </summary>
Public Class TemplateInfo
    Public mHeaderSVG As String
    Public mFooterSVG As String
    Public mBodyXML As String

    Public ReadOnly Property TemplateSettings() As New TemplateSettings
    Public Property Selected() As Boolean

    Default Public ReadOnly Property Item(ByVal name As String) As TemplateSetting
        Get
            Return TemplateSettings(name)
        End Get
    End Property
End Class
''' <summary>
''' Values are set explicitly, so keep them unchanged if they are ever stored or compared as
''' integers.
''' </summary>
Public Enum VoucherPrintingRowTypes As Integer
    Header = 0
    Footer = 1
    Item = 2
    ItemTotal = 3
    Ledger = 4
    Custom = 5
End Enum
Public Interface IVoucherPrint
    Sub LoadData()
    Sub ResizeGrids()
    Sub AdjustColumnWidths()
    Function GetHeaderSVG() As String
    Function GetFooterSVG() As String
    Property DetailsTemplateFilename() As String
    Sub SetupGridHeader()
    Sub SetupGridDetails()
    Sub SetupGridFooter()
    Function IsTemplateEnabled() As Boolean
    ''' <summary>
    ''' Receives the XmlNode of the custom tag and the Graphics to paint on.
    ''' </summary>
    Sub OnCustomTagPaint(ByVal sender As Object, ByVal node As XmlNode, ByVal g As Drawing.Graphics)
    Property PaintDetails() As Boolean
    Function GetValues() As Hashtable
    ''' <summary>Fills the header, details and footer grids of the voucher for printing, with the options.</summary>
    Sub PrintVoucher(ByVal gridHeader As Syncfusion.Windows.Forms.Grid.GridControl, ByVal gridDetails As Syncfusion.Windows.Forms.Grid.GridControl, ByVal gridFooter As Syncfusion.Windows.Forms.Grid.GridControl, ByVal options As VoucherPrintOptions)
End Interface
