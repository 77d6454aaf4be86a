' Shows the company's vouchers in a read-only grid, with a toolbar to export, print, preview,
' save, refresh and open a voucher from its row. The constructor loads one DataTable by SQL, binds
' it to the grid and then calls Customize, which styles the form, hides the EntityType column and
' builds a map of currency formats for the grid. The bound table object stays the same for the
' life of the form: a refresh empties it and merges fresh rows into it. Most toolbar and grid
' handlers pass the grid or its view to shared helpers in commonFunctionsLib and
' OneFunctionToBindAllControls.
Imports BELMEVEL.Transaction.commonFunctionsLib
Imports System.Xml
Imports BELMEVELCoreAPI
Imports Nini
Imports BELMEVEL.Transaction.Constants
Imports Vista_Api

<ColorScheme(ENUM_COLORSCHEME.SCHEME2)> _
Public Class frmEditVouchers


    'Delegate
    Delegate Sub ExportToHandler(ByVal filename As String)

    Private defaultFileName As String
    Private FilterString As String

    ''' <summary>
    ''' The one table bound as the grid's DataSource. RefreshGridData refills this object in place
    ''' rather than replacing it, so the grid stays bound to it.
    ''' </summary>
    Private dt As DataTable

    ''' <summary>
    ''' Maps a grid column's field name to its display format, only for columns of type
    ''' coltypDECIMAL_CURRENCY. Customize fills it and FormatGrid hands it to
    ''' FormatGridColumnsProperty.
    ''' </summary>
    Private CurrencyDecimalFormat As Dictionary(Of String, String)

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        grd.XtraSetControlReadonly()
        ' The grid is bound before Customize runs because Customize looks up grid columns by field
        ' name, such as "EntityType" and each currency field.
        dt = GetDataTable()
        grd.DataSource = dt
        Customize()

    End Sub

#Region "- - -  Customize Control  - - - "
    Private Sub Customize()
        Me.PanelControl1.BackColor = GetUIStyle()
        commonFunctionsLib.CustomizeDateControl(Me.dtFromVoucherDate)
        commonFunctionsLib.CustomizeDateControl(Me.dtToVoucherDate)

        'Vouchers transcation customization
        'Customize gridview
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(Me.grd.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        CustomizeView(view)
        ' The kind's class name (EntityType) only chooses the window a row drills into; the type's name is shown.
        view.Columns("EntityType").Visible = False

        'Get Currency Decimal Format 
        Dim field As ColumnInfo
        Me.CurrencyDecimalFormat = New Dictionary(Of String, String)
        ' Each currency column of "Vouchers" adds one entry, keyed by the field name of the
        ' matching grid column. If a field has no grid column, the lookup gives Nothing and
        ' reading FieldName throws. If a field name appears twice, Dictionary.Add throws
        ' ArgumentException.
        For Each field In GetAllColumns("Vouchers")
            If field.ColumnType = coltypDECIMAL_CURRENCY Then
                Me.CurrencyDecimalFormat.Add(view.Columns(field.FieldName).FieldName, field.DisplayFormat)
            End If
        Next

    End Sub
    Private Sub CustomizeView(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        'Set Views Property
        view.OptionsView.ColumnAutoWidth = True
        view.OptionsView.ShowGroupPanel = False
        view.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never 'profound usage because filter panel of view used as popup filter panel
    End Sub
#End Region

#Region "Drill Down Vouchers"
    ''' <summary>
    ''' Public entry point for opening a row's voucher; the work is done by DrillDownVouchers.
    ''' </summary>
    Public Sub DrillDown(ByVal dr As DataRow)
        DrillDownVouchers(dr)
    End Sub
    Private Sub DrillDownVouchers(ByVal dr As DataRow)
        ' Each drill-down builds a new voucher screen of the row's kind and opens it in its own tab.
        Dim fr As Form = Transaction.frmVouchers.ForRow(dr)
        OpenNewMDIChildInsideTab(fr)
    End Sub
#End Region

    Private ReadOnly Property EditableColumns() As List(Of String)
        Get
            ' Each read builds a new list through getEditableColumns, so changing the returned
            ' list does not change later reads.
            Return getEditableColumns()
        End Get
    End Property
    
    Private Sub ExportTo(ByVal filter As String, ByVal extension As String, ByVal export As ExportToHandler)

        ' The filter, the extension and the grid's own export method are all passed to the shared
        ' helper, together with this form's SaveFileDialog1.
        OneFunctionToBindAllControls.ExportTo(Me.grd, filter, Me.SaveFileDialog1, extension, export)


    End Sub

    Private Sub FormatGrid()

        'Currency Formatting
        Dim g As DevExpress.XtraGrid.GridControl = Me.grd

        ' Applies each format in CurrencyDecimalFormat to the grid column of the same field name.
        g.FormatGridColumnsProperty(CurrencyDecimalFormat)

    End Sub

    Private Function GetBaseCurrencyFormatString()


    End Function
    ''' <summary>The company's vouchers, as the list shows them, each with its voucher type's name.</summary>
    Private Function GetDataTable() As DataTable
        ' COALESCE takes the first name it finds: the VoucherType table first, then VoucherTypes,
        ' and finally the raw EntityType text. For example, if a voucher's VoucherTypesID has no
        ' row in VoucherType but VoucherTypes names it "Sales", the column shows "Sales". The LEFT
        ' JOINs keep vouchers that match neither table. The computed VoucherType column comes
        ' before all of the voucher's own columns.
        Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT COALESCE(t.Name, vt.Name, v.EntityType) AS VoucherType, v.* FROM Vouchers v LEFT JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID LEFT JOIN VoucherTypes vt ON vt.VoucherTypesID = v.VoucherTypesID")
    End Function

    Private Function getEditableColumns() As List(Of String)

        ' The seven amount columns, in a fixed order.
        Dim l As New List(Of String)

        l.Add("Amount")
        l.Add("AmountSubtotal")
        l.Add("TotalDiscount")
        l.Add("TotalTaxAmount")
        l.Add("NoteReceivable")
        l.Add("WriteOffAmount")
        l.Add("RefundableAmount")

        Return l
    End Function

    Private ReadOnly Property SortedColumns() As List(Of BELMEVEL.Reports.SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property

    Private Function getSortedColumns() As List(Of BELMEVEL.Reports.SortInfo)
        ' DocReference is added before VoucherDate, so it is the first sort entry in the list.
        Dim col1 As New BELMEVEL.Reports.SortInfo("DocReference")
        Dim col2 As New BELMEVEL.Reports.SortInfo("VoucherDate")

        Dim l As New List(Of BELMEVEL.Reports.SortInfo)

        l.Add(col1)
        l.Add(col2)
        Return l

    End Function

    'Refresh Grid: the vouchers are read again (an altered one shows its new values, a deleted one goes)
    Private Sub RefreshGridData()
        ' Clearing first and then merging the new query result makes the table hold only the rows
        ' read now. A deleted voucher drops out, and Merge into the emptied table adds no
        ' duplicates. The schema matches because both reads run the same query.
        dt.Clear()
        dt.Merge(GetDataTable())
        OneFunctionToBindAllControls.RefreshGridData(Me.grd)
    End Sub

    'Save function
    Private Sub Save()
        OneFunctionToBindAllControls.Save(Me.grd)
    End Sub

    Private Sub ShowFooterInHeader()
        Me.GridView1.FooterIsFixed = True
    End Sub
    Private Sub ShowGroupFooter()

    End Sub



#Region "- - - Export Interfaces - - ."
    Private Sub BarButtonItemExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick

        ' AddressOf binds the ExportToHandler delegate to this grid's ExportToXls, so the helper
        ' writes to the file name it gets. The other export buttons below follow the same pattern
        ' with their own filter and extension.
        ExportTo(EXCEL_FILTER, ".xls", (AddressOf Me.grd.ExportToXls))
    End Sub

    Private Sub BarButtonPDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick

        ExportTo(PDF_FILTER, ".pdf", (AddressOf Me.grd.ExportToPdf))

    End Sub

    Private Sub BarButtonHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick

        ExportTo(HTML_FILTER, ".html", (AddressOf Me.grd.ExportToHtml))

    End Sub

    Private Sub BarButtonMHT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick

        ExportTo(MHTML_FILTER, ".mht", (AddressOf Me.grd.ExportToMht))

    End Sub

    Private Sub BarButtonRTF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick

        ExportTo(RTF_FILTER, ".rtf", (AddressOf Me.grd.ExportToRtf))

    End Sub

    Private Sub BarButtonText_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick

        ExportTo(TEXT_FILTER, ".txt", (AddressOf Me.grd.ExportToText))

    End Sub
#End Region

    Private Sub BarButtonColumnChooser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonColumnChooser1.ItemClick
        Me.GridView1.ColumnsCustomization()
    End Sub

    Private Sub BarButtonGroupByBox_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        ' Toggles the group panel. CustomizeView turns it off at start, so the first click shows
        ' it.
        Me.GridView1.OptionsView.ShowGroupPanel = Not Me.GridView1.OptionsView.ShowGroupPanel
    End Sub

    Private Sub BarButtonFullExpand_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFullExpand1.ItemClick
        OneFunctionToBindAllControls.FullExpand(Me.GridView1)
    End Sub

    Private Sub BarButtonFullCollapse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFullCollapse1.ItemClick
        OneFunctionToBindAllControls.FullCollapse(Me.GridView1)
    End Sub

#Region "Toolbar"

    Private Sub BarButtonClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonClose1.ItemClick
        Me.Close()
    End Sub

    Private Sub BarButtonSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSave1.ItemClick
        Save()
    End Sub
    Private Sub BarButtonPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrint1.ItemClick

        commonFunctionsLib.Print(Me.grd)
    End Sub
    Private Sub BarButtonFilter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFilter1.ItemClick
    End Sub

    Private Sub BarButtonRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRefresh.ItemClick
        RefreshGridData()
    End Sub

    Private Sub BarButtonPreview1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPreview1.ItemClick
        commonFunctionsLib.Preview(Me.grd)
    End Sub
#End Region
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Applies the filter using the from and to dates chosen in the two date editors.
        EditApply(Me.grd, Me.dtFromVoucherDate, Me.dtToVoucherDate)
    End Sub

    Private Sub GridControl1_ViewRegistered(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewOperationEventArgs)

        ' Set up new views
        If TypeOf e.View Is DevExpress.XtraGrid.Views.Grid.GridView Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(e.View, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Each GridView passed to this handler gets multi-row selection; views of any other
            ' kind are left as they are.
            view.OptionsSelection.MultiSelect = True
        End If

    End Sub


    Private Sub GridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ' Double-click handling is done by the shared helper, which gets both the view and the
        ' grid control.
        commonFunctionsLib.GridView1_DoubleClick(Me.GridView1, Me.grd)
    End Sub
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        ' Runs after each grouping change so the group band is styled again for the new grouping.
        CustimizeSingleGroupBand(Me.GridView1)
    End Sub

    ''' <summary>Both date editors of the filter get the list screens' date format.</summary>
    Private Sub CustomizeDateControls()
        commonFunctionsLib.CustomizeDateControl(Me.dtFromVoucherDate)
        commonFunctionsLib.CustomizeDateControl(Me.dtToVoucherDate)
    End Sub

    Private Sub frmEditVouchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The constructor's Customize already formats these two editors, so on Load each editor
        ' gets CustomizeDateControl a second time.
        CustomizeDateControls()
    End Sub
End Class
