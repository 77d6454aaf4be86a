' Shows a print preview of a grid and prints it, with page, margin and printer options kept in a
' settings store. Callers set grd and Settings, then call GeneratePreview, which builds a
' GridPrintAtLocDocument from them, hooks its Done event to restore the cursor and hands it to the
' preview control, or on Mono draws the first page as a picture. The toolbar handlers then move
' through pages, zoom, change page setup or reopen the configuration dialog, which saves into
' Settings and rebuilds the document. Print, page setup and the last-page button all use that
' document, so GeneratePreview must run first. ResizeGridEventArgs carries the grid to ResizeGrid
' handlers, and PrintPageSettings reads and writes each option as text under a named section.
Imports System.Drawing.Printing
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.UI.Controls


Partial Public Class frmPrintPreview
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Replaced on every preview and on an uncancelled resize; Print, page setup and the page
    ''' buttons use whichever instance is current.
    ''' </summary>
    Private pd As UI.GridPrintAtLocDocument
    Public Event Done(ByVal sender As Object)
    ''' <summary>
    ''' Must be set by the caller before GeneratePreview; it is passed to each new print document
    ''' along with Settings.
    ''' </summary>
    Public grd As GridControlBase
    Public ReportName As String
    ''' <summary>
    ''' Also written by the configure handler, which copies the page-setup margins into it.
    ''' </summary>
    Public Settings As PrintPageSettings
    Private userEnteredTopMargin As Single
    Private ps As PrintPageSettings

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmPrintPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub GeneratePreview()
        StartPrintInBackground()
    End Sub

    Public Sub Print()
        printDialog1.AllowPrintToFile = False
        printDialog1.AllowSomePages = False

        'Need to set the PrinterSettings of the PrintDocument.
        printDialog1.Document = Me.pd
        ' With Document set, the dialog works on the document's own PrinterSettings, so the
        ' printer picked here is the one pd.Print uses; only OK prints.
        Dim result As DialogResult = printDialog1.ShowDialog
        If result = DialogResult.OK Then
            pd.Print()
        End If
    End Sub

    Private Sub StartPrintInBackground()

        'tell the object to 
        'generate the preview 
        Me.Cursor = Cursors.WaitCursor

        ' A new document each time; the wait cursor set above stays until this document raises
        ' Done.
        Me.pd = New UI.GridPrintAtLocDocument(Me.grd, Me.Settings)


        ' The handler is attached only to this new document.
        AddHandler pd.Done, AddressOf PreviewGenerated
        'create delegate to handle printing
        Dim printingInThread As PrintDelegate = AddressOf PrintInBackground
        'run the print on the UI thread
        printingInThread.Invoke()
    End Sub

    ''' <summary>
    ''' Invoked synchronously through the delegate, so the preview source is set before
    ''' StartPrintInBackground returns.
    ''' </summary>
    Private Sub PrintInBackground()
        'set the preview document 
        'this is what actually 
        'renders the preview
        If Not UtilityLibrary.LookAndFeel.IsRunningOnMono Then
            'On mono this causes a crash
            ppvPrintPreviewControl1.Document = Me.pd
        Else
            ' There (no printer installed) the first page is drawn here and shown as the preview's picture.
            ppvPrintPreviewControl1.BackgroundImage = Me.pd.DrawFirstPage()
        End If
    End Sub

    ''' <summary>
    ''' Only place the wait cursor from StartPrintInBackground is cleared.
    ''' </summary>
    Private Sub PreviewGenerated(ByVal sender As Object)
        'turn off wait cursor 
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub bbiConfigure_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiConfigure.ItemClick
        Dim frm As New frmPrintConfigAtLoc()
        ' The margins chosen in page setup are copied into Settings first, so the config form
        ' starts from them; PageSettings margins are in hundredths of an inch, and that unit is
        ' what gets stored.
        Me.Settings.TopMargin = Me.pageSetupDialog1.PageSettings.Margins.Top

        Me.Settings.BottomMargin = Me.pageSetupDialog1.PageSettings.Margins.Bottom
        Me.Settings.RightMargin = Me.pageSetupDialog1.PageSettings.Margins.Right
        Me.Settings.LeftMargin = Me.pageSetupDialog1.PageSettings.Margins.Left


        frm.LoadSettings(Settings)
        If frm.ShowDialog = DialogResult.OK Then

            ' Only on OK are the edits saved and the preview rebuilt; Cancel leaves Settings and
            ' the document as they were.
            frm.SaveSettings(Me.Settings)
            Me.StartPrintInBackground()
        End If
    End Sub

    Private Sub bbiPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrint.ItemClick
        Me.Print()
    End Sub

    Private Sub bbiFirst_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiFirst.ItemClick
        ' StartPage counts from 0.
        Me.ppvPrintPreviewControl1.StartPage = 0
    End Sub

    Private Sub bbiPrevious_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrevious.ItemClick
        If Me.ppvPrintPreviewControl1.StartPage > 0 Then
            ' The guard keeps StartPage from going below 0.
            Me.ppvPrintPreviewControl1.StartPage -= 1
        End If
    End Sub

    Private Sub bbiNext_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNext.ItemClick
        Me.ppvPrintPreviewControl1.StartPage += 1
    End Sub

    Private Sub bbiLast_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiLast.ItemClick
        ' StartPage is zero-based, so a document whose MaximumPage is 5 shows its fifth page at 4.
        Me.ppvPrintPreviewControl1.StartPage = Me.pd.PrinterSettings.MaximumPage - 1
    End Sub

    Private Sub bbiSinglePage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSinglePage.ItemClick
        ' Returns to one page per view, starting from the first page.
        Me.ppvPrintPreviewControl1.StartPage = 0
        Me.ppvPrintPreviewControl1.Rows = 1
        Me.ppvPrintPreviewControl1.Columns = 1
    End Sub

    Private Sub bbiZoomIn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiZoomIn.ItemClick
        ' Each click adds 25 points: 1.0 becomes 1.25.
        Me.ppvPrintPreviewControl1.Zoom += 0.25
    End Sub

    Private Sub bbiZoomOut_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiZoomOut.ItemClick
        ' This button never takes Zoom below 0.25: at 0.5 one click gives 0.25, and at 0.25 the
        ' test fails and nothing changes.
        If Me.ppvPrintPreviewControl1.Zoom > 0.25 Then
            Me.ppvPrintPreviewControl1.Zoom -= 0.25
        End If
    End Sub

    Private Sub bbiSetup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSetup.ItemClick
        ' Pointing the dialog at pd makes it open with the document's current page and printer
        ' settings.
        Me.pageSetupDialog1.Document = Me.pd

        Me.pageSetupDialog1.ShowDialog()
        ' The dialog result is not checked, so whatever the dialog holds afterwards is copied back
        ' to the document. The preview is not rebuilt here, and the margins reach Settings only on
        ' the next configure click.
        Me.pd.DefaultPageSettings = Me.pageSetupDialog1.PageSettings
        Me.pd.PrinterSettings = Me.pageSetupDialog1.PageSettings.PrinterSettings
    End Sub

    Private Sub bbiClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        Me.Close()
    End Sub

    Private Sub bbiZoom_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbiZoom.EditValueChanged
        ' An empty selection leaves the zoom unchanged.
        If Me.bbiZoom.EditValue Is Nothing Then
            Exit Sub
        End If
        Dim value As String = Me.bbiZoom.EditValue.ToString
        value = value.Replace("%", "")
        ' "75%" becomes "75", then 0.75. CInt rounds "12.5" to 12; text that is not a
        ' number is ignored.
        Dim zoomValue As Double
        If Not Double.TryParse(value, zoomValue) Then
            Exit Sub
        End If
        Me.ppvPrintPreviewControl1.Zoom = CInt(zoomValue) / 100
    End Sub

    Private Sub PopupControlContainer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmPrintPreview_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            ' Escape is done with here, so it does not go on to the window below (the main window).
            Return True
        End If
        ' Returning False lets every other key continue normal processing.
        Return False
    End Function

    ''' <summary>
    ''' Raised by ResizeGridToFit before the document is rebuilt; a handler can resize the grid it
    ''' receives and set Cancel to keep the current document.
    ''' </summary>
    Public Event ResizeGrid(ByVal sender As Object, ByVal e As ResizeGridEventArgs)


    Private Sub internalResizeGrid()
        Dim e As New ResizeGridEventArgs(Me.grd)
        RaiseEvent ResizeGrid(Me, e)
        If Not e.Cancel Then
            ' The rebuilt document is not given to the preview control or hooked to
            ' PreviewGenerated here; Print and the page buttons use it next.
            Me.pd = New UI.GridPrintAtLocDocument(Me.grd, Me.Settings)
        End If
    End Sub

    Public Sub ResizeGridToFit()
        Me.internalResizeGrid()
    End Sub

End Class


''' <summary>
''' Cancel starts False, so the document is rebuilt unless a handler sets it.
''' </summary>
Public Class ResizeGridEventArgs
    Inherits ComponentModel.CancelEventArgs
    Private grd As GridControlBase
    Public Sub New(ByVal g As GridControlBase)
        Me.grd = g
    End Sub
    Public Property Grid() As GridControlBase
        Get
            Return Me.grd
        End Get
        Set(ByVal Value As GridControlBase)
            Me.grd = Value
        End Set
    End Property

End Class

#Region " Settings "

''' <summary>
''' Each option lives under a section and key in the NiniHelper store and is written as text with
''' ToString, so Landscape is stored as True or False; getters read it back through the matching
''' typed Read method.
''' </summary>
Public Class PrintPageSettings
    Inherits NiniHelper

#Region " Page Setup "


    Public Property PaperSize() As Integer
        Get
            Return Me.ReadInt32("Page Setup", "PaperSize")
        End Get
        Set(ByVal Value As Integer)
            Me.Write("Page Setup", "PaperSize", Value.ToString)
        End Set
    End Property


    Public Property Landscape() As Boolean
        Get
            Return Me.ReadBoolean("Page Setup", "Landscape")
        End Get
        Set(ByVal Value As Boolean)
            Me.Write("Page Setup", "Landscape", Value.ToString)
        End Set
    End Property


#End Region

#Region " Page Margin "

    ''' <summary>
    ''' The four margins share the Margin Setup section; the configure handler fills them from page
    ''' setup in hundredths of an inch.
    ''' </summary>
    Public Property LeftMargin() As Decimal
        Get
            Return Me.ReadDecimal("Margin Setup", "LeftMargin")
        End Get
        Set(ByVal Value As Decimal)
            Me.Write("Margin Setup", "LeftMargin", Value.ToString)
        End Set
    End Property

    Public Property RightMargin() As Decimal
        Get
            Return Me.ReadDecimal("Margin Setup", "RightMargin")
        End Get
        Set(ByVal Value As Decimal)
            Me.Write("Margin Setup", "RightMargin", Value.ToString)
        End Set
    End Property

    Public Property BottomMargin() As Decimal
        Get
            Return Me.ReadDecimal("Margin Setup", "BottomMargin")
        End Get
        Set(ByVal Value As Decimal)
            Me.Write("Margin Setup", "BottomMargin", Value.ToString)
        End Set
    End Property

    Public Property TopMargin() As Decimal
        Get
            Return Me.ReadDecimal("Margin Setup", "TopMargin")
        End Get
        Set(ByVal Value As Decimal)
            Me.Write("Margin Setup", "TopMargin", Value.ToString)
        End Set
    End Property

#End Region

#Region " Printer Settings "

    ' Printer Settings
    Public Property PrinterName() As String
        Get
            ' The printer name is read and written as plain text with no conversion.
            Return Me.Read("Printer Settings", "PrinterName")
        End Get
        Set(ByVal Value As String)
            Me.Write("Printer Settings", "PrinterName", Value)
        End Set
    End Property

#End Region

End Class

#End Region
