' Shows one letter of credit as a four-column grid of captions and values. SetParam stores the
' options in DisplayOptions and the base Options. UpdateReport, also reached through
' RefreshReport, fetches data through LetterOfCreditData using those options, lays it out with
' FillRows, then sets the form caption from GetReportTitle. The constructor builds the grid first,
' so FillRows can rely on it existing. UpdateReport needs SetParam to have run, because
' LetterOfCreditData is given DisplayOptions and GetReportTitle reads its Title.
Imports BELMEVEL.Reports.Data
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Tools

<Serializable(), BELMEVEL.ColorScheme(BELMEVEL.ENUM_COLORSCHEME.ColorVariant3)> _
Partial Public Class frmLetterOfCreditBangladesh
    Inherits BELMEVEL.Reports.BaseReports
    Implements IReportForm, IWindowID
    ''' <summary>
    ''' Named grid column indices, starting at 1.
    ''' </summary>
    Private Enum ECOL As Integer
        Col1 = 1
        Col2 = 2
        Col3 = 3
        Col4 = 4
    End Enum
    Dim DisplayOptions As ParamLetterOfCredit
    ''' <summary>The LC shown (LetterOfCreditData).</summary>
    Private data As Collection.LetterOfCredit.Data
    Private sSql As String
    Private dt As DataTable

    Public Sub New()
        InitializeComponent()
        InitialiseGrid()
        ' Replaces the single-space title set in InitializeComponent.
        ReportTitle = ""

    End Sub

    ''' <summary>
    ''' Opens the options dialog over the report's options; OK rebuilds it.
    ''' </summary>
    Private Sub Customize()
        ' Passes DisplayOptions to the base dialog, so the dialog edits the same options object
        ' that UpdateReport later uses.
        ShowCustomize_Base(eTabIndex.Default, 0, DisplayOptions)
    End Sub

    ''' <summary>
    ''' The designer declares the report's grid but never makes it: made here, filling its panel.
    ''' </summary>
    Private Sub InitialiseGrid()
        ' Must run before FillRows, which writes to grd directly.
        grd = New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
        pnlGridContainer.Dock = DockStyle.Fill
        pnlGridContainer.Controls.Add(grd)
    End Sub
    Private Function getLCName() As String
        ' Gives an empty name when no data has been loaded yet.
        Return If(data Is Nothing, "", data.LCName)
    End Function
    Private Function getLCOpeningDate() As Date
    End Function
    ''' <summary>
    ''' The LC's name, then its details two to a row (caption, value).
    ''' </summary>
    Private Sub FillRows()
        Dim details As New List(Of KeyValuePair(Of String, Object))
        ' Only the first row is read. With no rows, details stays empty and the grid gets just the
        ' title row.
        If data.Rows.Count > 0 Then
            Dim r As Collection.LetterOfCredit.Row = CType(data.Rows(0), Collection.LetterOfCredit.Row)
            ' Twelve caption/value pairs. Their order here fixes their grid positions, filled left
            ' then right, row by row.
            For Each d As Object() In New Object() {New Object() {"Currency", r.Currency}, New Object() {"Currency Rate", r.CurrencyRate}, New Object() {"Goods Received Qty", r.GoodsReceivedQty},
                    New Object() {"Comm. Invoice No", r.CommInvoiceNo}, New Object() {"Comm. Invoice Qty", r.CommInvoiceQty}, New Object() {"Comm. Invoice Value", r.CommInvoiceValue},
                    New Object() {"Custom Invoice Value", r.CustomInvoiceValue}, New Object() {"Bill of Entry No", r.BillOfEntryNo}, New Object() {"Port of Loading", r.PortOfLoading},
                    New Object() {"C&F Company", r.CfCompany}, New Object() {"Vessel Name", r.VesselName}, New Object() {"Voyage No", r.VoyageNo}}
                details.Add(New KeyValuePair(Of String, Object)(CStr(d(0)), d(1)))
            Next
        End If
        grd.ColCount = ECOL.Col4
        ' One title row plus half the details, rounded up. With 12 details: (12+1)\2+1 = 7 rows.
        ' With 0 details: (0+1)\2+1 = 1 row. With 3 details: 4\2+1 = 3 rows.
        grd.RowCount = (details.Count + 1) \ 2 + 1
        grd(1, ECOL.Col1).Text = "Letter of Credit"
        grd(1, ECOL.Col2).Text = getLCName()
        For i As Integer = 0 To details.Count - 1
            ' Even indices go to columns 1–2 and odd indices to columns 3–4. For example, i=5
            ' ("Comm. Invoice Value") lands in row 2+5\2 = 4, with its caption in column 3 and its
            ' value in column 4.
            Dim col As Integer = If(i Mod 2 = 0, ECOL.Col1, ECOL.Col3)
            grd(2 + i \ 2, col).Text = details(i).Key
            ' CellValue holds the raw object, while captions are set as Text.
            grd(2 + i \ 2, col + 1).CellValue = details(i).Value
        Next
        For Each c As Integer In {ECOL.Col1, ECOL.Col2, ECOL.Col3, ECOL.Col4}
            grd.ColWidth(c) = 150
        Next
    End Sub


    ''' <summary>
    ''' Bound by Handles MyBase.Load, so the method name plays no part.
    ''' </summary>
    Private Sub frmLetterOfCreditBangladesh_Load(ByVal eventSender As System.Object, _
                       ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Bound by Handles MyBase.Resize, so it fires on every resize of this form.
    ''' </summary>
    Private Sub frmLetterOfCreditBangladesh_Resize(ByVal eventSender As System.Object, _
                            ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub frmLetterOfCreditBangladesh_KeyDown(ByVal eventSender As System.Object, _
                        ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub GridCellRightClickEvent(ByVal rowindex As Int32)
    End Sub
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub DrillDown(ByVal rowIndex As Int32, ByVal colIndex As Integer)
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' A refresh always refetches and rebuilds the grid; nothing is cached between calls.
        UpdateReport()
    End Sub


    ''' <summary>
    ''' Private, so callers can reach it only through ICustomizable.
    ''' </summary>
    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        Customize()
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return WID.Reports.LCManagement.LCRegister
    End Function

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' The fileName argument is ignored. The defaults run from 1 January of the current year to
        ' today.
        SetParam(New ParamLetterOfCredit With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' CType throws InvalidCastException for any object that is not a ParamLetterOfCredit.
        DisplayOptions = CType(Options, ParamLetterOfCredit)
        MyBase.Options = Options
    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub
    ''' <summary>
    ''' The LC of the options (LetterOfCreditData) and its details.
    ''' </summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Each update replaces data with a fresh fetch built from the current DisplayOptions.
        data = CType(New LetterOfCreditData With {.DisplayOptions = DisplayOptions}.GetData(), Collection.LetterOfCredit.Data)
        FillRows()
        ' The caption is set after the grid is filled, so it reflects the options used for this
        ' fetch.
        Text = GetReportTitle()
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        ' Falls back to "Letter of Credit" when the options carry no title.
        Return If(String.IsNullOrEmpty(DisplayOptions.Title), "Letter of Credit", DisplayOptions.Title)
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        ' This report supplies no date range, merge order, grids or XML to its callers; each of
        ' these members returns Nothing.
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function

    Protected Overrides Function GetXML() As String
        Return Nothing
    End Function


End Class
