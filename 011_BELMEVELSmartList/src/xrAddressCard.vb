' Defines a DevExpress address-list report that the host finds through the ReportAddIn attribute
' and uses through ISmartReport. The constructor runs InitializeComponent, which builds the bands,
' labels, page-info fields and a shared style sheet. Each print then runs BeforePrint, which
' reloads the Address table of the contacts dataset and rewrites the title with a creation stamp.
' The layout is therefore built once per instance, while the data and the title are refreshed on
' every print.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports UtilityLibrary
Imports System.Windows.Forms
Imports System.Collections.Generic

Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting

Imports DRADEREL
Imports BELMEVEL.SmartCharts
Imports BELMEVEL.Reports

Imports BELMEVEL.Transaction

''' <summary>
''' The first attribute argument matches the "Address List" text that the designer gives
''' XrPageInfo3.
''' </summary>
<ReportAddIn("Address List", "", "SmartList", "Contacts", "2d7537f9-82a7-494d-932c-318837df39b2", "1", "Valnerex")> _
Public Class xrAddressCard
    Inherits DevExpress.XtraReports.UI.XtraReport
    Implements ISmartReport

#Region " Designer generated code "

    ''' <summary>
    ''' InitializeComponent sets Dpi to 254, so report units are tenths of a millimetre. PageWidth
    ''' 2159 by PageHeight 2794 is therefore 215.9 by 279.4 mm, the Letter size, and margins of 51
    ''' and 50 are about 5 mm.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xrAddressCard))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.ContactsDataSet1 = New BELMEVEL.SmartList.ContactsDataSet
        Me.AddressTableAdapter1 = New BELMEVEL.SmartList.ContactsDataSetTableAdapters.AddressTableAdapter
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.XrPageInfo3 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrControlStyle1 = New DevExpress.XtraReports.UI.XRControlStyle
        Me.Value = New DevExpress.XtraReports.UI.XRControlStyle
        Me.Header = New DevExpress.XtraReports.UI.XRControlStyle
        Me.ReportTitle = New DevExpress.XtraReports.UI.XRControlStyle
        Me.HeaderLight = New DevExpress.XtraReports.UI.XRControlStyle
        Me.PageNo = New DevExpress.XtraReports.UI.XRControlStyle
        Me.ValueBold = New DevExpress.XtraReports.UI.XRControlStyle
        Me.ValueItalic = New DevExpress.XtraReports.UI.XRControlStyle
        Me.Grouping = New DevExpress.XtraReports.UI.XRControlStyle
        CType(Me.ContactsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.HeightF = 83.33334!
        Me.Detail.Name = "Detail"
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(291.6667!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(207.2917!, 18.16666!)
        Me.XrLabel11.StyleName = "Value"
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(291.6667!, 18.16665!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(207.2917!, 18.16666!)
        Me.XrLabel8.StyleName = "Value"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(291.6667!, 36.33331!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(207.2917!, 18.16666!)
        Me.XrLabel3.StyleName = "Value"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(228.1667!, 18.16666!)
        Me.XrLabel4.StyleName = "Value"
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 18.16667!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(228.1667!, 18.16666!)
        Me.XrLabel5.StyleName = "Value"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(291.6667!, 54.49996!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(207.2917!, 18.16666!)
        Me.XrLabel2.StyleName = "Value"
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(291.6667!, 72.66665!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(207.2917!, 18.16666!)
        Me.XrLabel9.StyleName = "Value"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 54.49999!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(228.1667!, 18.16666!)
        Me.XrLabel7.StyleName = "Value"
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 36.33333!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(228.1667!, 18.16666!)
        Me.XrLabel6.StyleName = "Value"
        '
        'XrLabel1
        '
        Me.XrLabel1.KeepTogether = True
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1.041667!, 92.66666!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(391.6667!, 18.16666!)
        Me.XrLabel1.StyleName = "Grouping"
        '
        'ContactsDataSet1
        '
        Me.ContactsDataSet1.DataSetName = "ContactsDataSet"
        Me.ContactsDataSet1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.ContactsDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AddressTableAdapter1
        '
        Me.AddressTableAdapter1.ClearBeforeFill = True
        '
        'XrPanel1
        '
        Me.XrPanel1.BorderColor = System.Drawing.Color.Black
        Me.XrPanel1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(-0.09159939!, 2.999878!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(499.5916!, 56.0!)
        Me.XrPanel1.StyleName = "Header"
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Format = "Page {0} of {1}"
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(756.0!, 0.0!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(153.0!, 16.0!)
        Me.XrPageInfo2.StyleName = "PageNo"
        '
        'PageFooter
        '
        Me.PageFooter.HeightF = 16.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.HeightF = 3.12502!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Times New Roman", 20.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(3.999989!, 5.88208E-05!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(396.0!, 31.0!)
        Me.XrLabel10.Text = "Contacts"
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 34.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrPageInfo3
        '
        Me.XrPageInfo3.Format = "Address List"
        Me.XrPageInfo3.LocationFloat = New DevExpress.Utils.PointFloat(599.0832!, 0.0002380387!)
        Me.XrPageInfo3.Name = "XrPageInfo3"
        Me.XrPageInfo3.SizeF = New System.Drawing.SizeF(384.3333!, 31.99997!)
        Me.XrPageInfo3.StyleName = "ReportTitle"
        '
        'XrControlStyle1
        '
        Me.XrControlStyle1.BackColor = System.Drawing.Color.Empty
        Me.XrControlStyle1.BorderColor = System.Drawing.Color.Black
        Me.XrControlStyle1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrControlStyle1.BorderWidth = 1.0!
        Me.XrControlStyle1.Font = New System.Drawing.Font("Times New Roman", 6.0!, System.Drawing.FontStyle.Bold)
        Me.XrControlStyle1.ForeColor = System.Drawing.Color.Black
        Me.XrControlStyle1.Name = "XrControlStyle1"
        '
        'Value
        '
        Me.Value.BackColor = System.Drawing.Color.Empty
        Me.Value.BorderColor = System.Drawing.Color.Black
        Me.Value.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Value.BorderWidth = 1.0!
        Me.Value.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Value.ForeColor = System.Drawing.Color.Black
        Me.Value.Name = "Value"
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.Empty
        Me.Header.BorderColor = System.Drawing.Color.Black
        Me.Header.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Header.BorderWidth = 1.0!
        Me.Header.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Header.ForeColor = System.Drawing.Color.Black
        Me.Header.Name = "Header"
        '
        'ReportTitle
        '
        Me.ReportTitle.BackColor = System.Drawing.Color.Empty
        Me.ReportTitle.BorderColor = System.Drawing.Color.Black
        Me.ReportTitle.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportTitle.BorderWidth = 1.0!
        Me.ReportTitle.Font = New System.Drawing.Font("Times New Roman", 20.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTitle.ForeColor = System.Drawing.Color.Black
        Me.ReportTitle.Name = "ReportTitle"
        '
        'HeaderLight
        '
        Me.HeaderLight.BackColor = System.Drawing.Color.Empty
        Me.HeaderLight.BorderColor = System.Drawing.Color.Black
        Me.HeaderLight.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLight.BorderWidth = 0.0!
        Me.HeaderLight.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderLight.ForeColor = System.Drawing.Color.Black
        Me.HeaderLight.Name = "HeaderLight"
        '
        'PageNo
        '
        Me.PageNo.BackColor = System.Drawing.Color.Empty
        Me.PageNo.BorderColor = System.Drawing.Color.Black
        Me.PageNo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageNo.BorderWidth = 1.0!
        Me.PageNo.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageNo.ForeColor = System.Drawing.Color.Black
        Me.PageNo.Name = "PageNo"
        '
        'ValueBold
        '
        Me.ValueBold.BackColor = System.Drawing.Color.Empty
        Me.ValueBold.BorderColor = System.Drawing.Color.Black
        Me.ValueBold.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueBold.BorderWidth = 1.0!
        Me.ValueBold.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ValueBold.ForeColor = System.Drawing.Color.Black
        Me.ValueBold.Name = "ValueBold"
        '
        'ValueItalic
        '
        Me.ValueItalic.BackColor = System.Drawing.Color.Empty
        Me.ValueItalic.BorderColor = System.Drawing.Color.Black
        Me.ValueItalic.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueItalic.BorderWidth = 1.0!
        Me.ValueItalic.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Italic)
        Me.ValueItalic.ForeColor = System.Drawing.Color.Black
        Me.ValueItalic.Name = "ValueItalic"
        '
        'Grouping
        '
        Me.Grouping.BackColor = System.Drawing.Color.Empty
        Me.Grouping.BorderColor = System.Drawing.Color.Black
        Me.Grouping.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Grouping.BorderWidth = 1.0!
        Me.Grouping.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Grouping.ForeColor = System.Drawing.Color.Black
        Me.Grouping.Name = "Grouping"
        '
        'xrAddressCard
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter, Me.GroupHeader1, Me.ReportHeader})
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(51, 51, 50, 50)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.XrControlStyle1, Me.Value, Me.Header, Me.ReportTitle, Me.HeaderLight, Me.PageNo, Me.ValueBold, Me.ValueItalic, Me.Grouping})
        Me.Version = "8.1"
        Me.Watermark.Font = New System.Drawing.Font("Times New Roman", 96.0!)
        Me.Watermark.ForeColor = System.Drawing.Color.Silver
        Me.Watermark.TextTransparency = 150
        CType(Me.ContactsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' BeforePrint loads this dataset's Address table through AddressTableAdapter1 before each
    ''' print.
    ''' </summary>
    Friend WithEvents ContactsDataSet1 As ContactsDataSet
    Friend WithEvents AddressTableAdapter1 As BELMEVEL.SmartList.ContactsDataSetTableAdapters.AddressTableAdapter
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    ''' <summary>
    ''' Its Format holds the designer's "Address List" only until the first print, when BeforePrint
    ''' replaces it with the stamped text.
    ''' </summary>
    Friend WithEvents XrPageInfo3 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrControlStyle1 As DevExpress.XtraReports.UI.XRControlStyle
    ''' <summary>
    ''' This style is used by the data labels. They sit in a left column at x 0 and a right column
    ''' at x 291.67, with each row 18.17 units below the one above. The right column's five rows
    ''' therefore start at 0, 18.17, 36.33, 54.5 and 72.67.
    ''' </summary>
    Friend WithEvents Value As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Header As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportTitle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents HeaderLight As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageNo As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ValueBold As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ValueItalic As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Grouping As DevExpress.XtraReports.UI.XRControlStyle
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' A null or empty input gives an empty string. Any other value gets a trailing separator, so
    ''' "Suite 4" becomes "Suite 4, " and callers can chain parts without stray commas.
    ''' </summary>
    Private Function AttachPassword(ByVal s As String) As String
        ' In Visual Basic, comparing Nothing with "" using = gives True, so this test handles both
        ' null and empty input the same way.
        If s Is Nothing OrElse s = "" Then
            Return ""
        Else
            Return s + ", "

        End If
    End Function

    ''' <summary>
    ''' ClearBeforeFill is True on the adapter, so Fill empties the Address table before it reloads.
    ''' Repeated prints therefore do not pile up rows.
    ''' </summary>
    Private Sub xrAddressCard_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' each printing needs a new dataset; otherwise, totals do not reset

        Me.AddressTableAdapter1.Fill(Me.ContactsDataSet1.Address)
        ' The stamp is rebuilt on every print, so each copy shows when it was printed, not when
        ' the report was created. The short date and time follow the current culture's format.
        Dim s As String = "Address List Created " + Date.Now.ToShortDateString + " " + Date.Now.ToShortTimeString + " By " + InteractiveUtilities.InteractiveUtilities.CurrentAssociateName()
        ' This replaces the designer's "Address List" title for this print only.
        Me.XrPageInfo3.Format = s

    End Sub

End Class
