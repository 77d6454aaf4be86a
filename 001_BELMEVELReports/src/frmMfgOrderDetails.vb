' Builds an order-wise manufacturing costing report in a DevExpress tree list: each order returned
' for the report's end date becomes a parent row with Opening Stock, Purchases, Consumption and
' Closing Stock rows beneath it. The host passes the report parameters to SetParam, which stores
' them in displayOptions and calls GetData. GetData dispatches on the report type; the costing
' branch runs several SQL patterns per order through GetDataTable, with dates quoted by SqlString
' and the closing rate read from StockValuation through GetClosingStockRate.
' PopulateTreeListForOrderWiseCosting sets up the Date, Particulars, Quantity, Rate and Amount
' columns and loads the nodes in one unbound-load batch. Around this sit save-dialog export
' buttons, label stacking on resize and the IReportForm members the host calls.
Imports BELMEVEL.Reports.ReportData
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Menu
Imports System.Security.Permissions
Imports System.Drawing.Printing
Imports System.Object
Imports System.Drawing.Color
Imports System.Data.Common
Imports System.Math
Imports BELMEVEL.StockValuation

#Region " Macros "
#Const CONST_FIFO = 0
#Const CONST_LIFO = 1
#End Region

<Serializable()> _
<BELMEVEL.ColorScheme(BELMEVEL.ENUM_COLORSCHEME.MANUFACTURING)> _
Partial Public Class frmMfgOrderDetails
    Inherits DevExpress.XtraEditors.XtraForm
    Implements BELMEVEL.IWindowID, BELMEVEL.IReportForm

#Region " Variables "
    ''' <summary>
    ''' Report parameters set by SetParam: report type, start and end dates, number and currency
    ''' formatters and the produced quantity. GetData, the costing loop and ShowTotal all read it,
    ''' so it must be set before any of them runs.
    ''' </summary>
    Private displayOptions As ParamMfgProcessOrderDetails
    Private ds As DataSet
    ''' <summary>
    ''' Looked up by ItemNameSearch with Integer keys; a key boxed as any other numeric type will
    ''' not match.
    ''' </summary>
    Private InwardStockItemId As Hashtable
    Private OutwardStockItemId As Hashtable

#End Region

#Region " BarEvents "
    Private Sub BarButtonClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonClose1.ItemClick
    End Sub

    Private Sub BarButtonRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRefresh.ItemClick
        ' Reloads with the options last passed to SetParam; until SetParam has run, displayOptions
        ' is Nothing and GetData fails on its first member access.
        GetData()
    End Sub
    Private Sub BarButtonFullCollapse_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFullCollapse1.ItemClick

    End Sub

    Private Sub BarButtonFullExpand_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFullExpand1.ItemClick

    End Sub

    Private Sub BarButtonGroupByBox_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonFilter_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
    Private Sub BarButtonColumnChooser_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    ''' <summary>
    ''' Each export button follows the same steps: clear the previous file name so it is not offered
    ''' again, limit the dialog to one file type, and continue to ExportTo only when the user
    ''' confirms with OK; Cancel does nothing.
    ''' </summary>
    Private Sub BarButtonText_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.Filter = "Export to Text|*.txt"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ExportTo("Text Export Files|*.txt", ".txt", New Object())
        End If
    End Sub

    Private Sub BarButtonHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Export to Html|*.html"
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ExportTo("Html Export Files|*.html", ".html", New Object())
        End If
    End Sub

    Private Sub BarButtonMHT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Export to MHT|*.mht"
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ExportTo("MHT Export Files|*.mht", ".mht", New Object())
        End If
    End Sub


    Private Sub BarButtonRTF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Export to RTF|*.rtf"
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ExportTo("RTF Export Files|*.rtf", ".rtf", New Object())
        End If
    End Sub


    Private Sub BarButtonPDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Export to PDF|*.pdf"
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ExportTo("PDF Export Files|*.pdf", ".pdf", New Object())
        End If
    End Sub
    Private Sub BarButtonItemExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonItemPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarButtonPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub
#End Region


#Region "Export Methods"

    Public Delegate Sub ExportToHandler(ByVal filename As String)
    ''' <summary>
    ''' Receives the dialog filter, the extension with its leading dot, and the handler that writes
    ''' the file.
    ''' </summary>
    Private Sub ExportTo(ByVal filter As String, ByVal extension As String, ByVal export As ExportToHandler)
    End Sub

#End Region

#Region " Methods "
    Private Sub GetData()
        ' The wait cursor stays up for the whole load and is set back only after the selected
        ' branch returns.
        Cursor = Cursors.WaitCursor
        ' A report type other than these three matches no case, so the tree is left as it was.
        Select Case displayOptions.ReportType
            Case eModule.eMfgOrderDetails.ORDER_DETAILS
                GetDataForOrderDetails()
            Case eModule.eMfgOrderDetails.ORDER_STATUS
                GetDataForOrderStatus()
            Case eModule.eMfgOrderDetails.ORDER_COSTING
                GetDataForOrderWiseCosting()
        End Select
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills the tree list with one costing branch per order, using the dates in displayOptions;
    ''' the figures are taken straight from the query results and shown through the display
    ''' formatters.
    ''' </summary>
    Private Sub GetDataForOrderWiseCosting()
        '*************************************************************************************************
        '
        ' 1. Construct a query to get all the order numbers placed from the StartDate to EndDate
        '
        ' 2. For each order select 
        '           i. Manufacturing Date, Complete date OR current date, Process Name
        '          ii. Inward entries of the order 
        '         iii. Outward entries of the order 
        '
        ' 3. Get 
        '           i. Opening balance for normal cost from the inward entries 
        '          ii. Gross cost from the inward entries of durable items 
        '         iii. Deduction cost from the outward entries 
        '
        '*************************************************************************************************
        Dim ordersQuery As String
        Dim ordersDetails As String
        Dim ordersInward As String
        Dim ordersOutward As String

        Dim ordersDetailsRs As DataTable
        Dim ordersInwardRs As DataTable
        Dim ordersOutwardRs As DataTable

        Dim stMfgDate As String
        Dim stCompleteDate As String
        Dim stProcessName As String
        Dim stBatch As String
        Dim stitemName As String

        Dim stItemFunder As String
        Dim stItemInvestor As String

        Dim stValuationMethod As String

        Dim Rs As DataTable
        Dim ClosingQty As Double
        Dim ClosingValue As Double
        Dim batch As String

        Dim ClosingAmount As Double
        Dim ClosingRate As Double

        '' Get all the order no.

        ordersQuery = String.Format(QUERY.SQL.FRMMFGORDERDETAILS_QUERY_1, SqlString(displayOptions.EndDate))
        ' The order list is filtered only by the end date; each row gives the order number in
        ' column 0 and the closing date shown for that order in column 1.
        Rs = GetDataTable(ordersQuery)

        '' For each row - 
        For Each row As DataRow In Rs.Rows
            ' In VB, a local declared inside a loop without an initializer keeps its value from
            ' the previous iteration, so when one of the queries below returns no rows, its Else
            ' sets the figures back to zero (and the process name, declared outside the loop, to
            ' none) rather than letting the previous order's stand.
            Dim OrderNumber As Int64
            ' Holds the node returned by AppendNode so that the four figure rows can be attached
            ' under it.
            Dim parentNode As Object

            ' Assigning Nothing to a Date gives Date.MinValue, so an order without opening rows
            ' shows that value as its opening date.
            Dim NetOpeningDate As Date
            Dim NetClosingDate As Date

            Dim NetOpeningQty As Double
            Dim NetOpeningRate As Double
            Dim NetOpeningValue As Double

            Dim NetClosingQty As Double
            Dim NetClosingRate As Double
            Dim NetClosingValue As Double

            Dim NetGrossQty As Double
            Dim NetGrossRate As Double
            Dim NetGrossValue As Double

            Dim NetCostQty As Double
            Dim NetCostRate As Double
            Dim NetCostValue As Double

            Dim GrossCostQty As Double
            Dim GrossCostRate As Double
            Dim GrossCostValue As Double

            Dim stTotalCost As Double
            Dim stCostPerUnit As Double
            Dim stQuantity As Double

            Dim stProcessStartDate As Date
            Dim stProcessEndDate As Date

            '' Get the - 
            '' 1. Manufacturing Date, Complete Date OR current date , Process Name, Order number, Item name, Batch no.
            OrderNumber = row.Item(0)
            NetClosingDate = row.Item(1)

            Dim Rs1 As DataTable
            Dim sQuery As String

            '' Get the opening stock for normal items
            Rs1 = GetDataTable(String.Format(QUERY.SQL.FRMMFGORDERDETAILS_QUERY_3, OrderNumber, SqlString(displayOptions.StartDate), SqlString(displayOptions.EndDate)))
            ' Only the first row of the opening query is read: column 1 is the quantity and column
            ' 3 the date.
            If Rs1.Rows.Count > 0 Then
                NetOpeningQty = CDbl(Rs1.Rows(0).Item(1))
                NetOpeningDate = Rs1.Rows(0).Item(3)
            Else
                NetOpeningQty = 0 : NetOpeningDate = Nothing
            End If

            ' Get the closing stock for both durable and non-durable items
            Rs1 = GetDataTable(String.Format(QUERY.SQL.FRMMFGORDERDETAILS_QUERY_4, OrderNumber, SqlString(displayOptions.EndDate)))

            ' Column 0 is the closing quantity and column 1 the amount; the amount is shown as the
            ' query returns it, not worked out as quantity times rate.
            If Rs1.Rows.Count > 0 Then

                NetClosingQty = Rs1.Rows(0).Item(0)
                ' Columns 5, 6 and 7 give the stock item id, the godown id and the batch name that
                ' select the valuation record; the Decimal rate is widened to Double.
                NetClosingRate = GetClosingStockRate(CInt(Rs1.Rows(0).Item(5)), CInt(Rs1.Rows(0).Item(6)), Rs1.Rows(0).Item(7), displayOptions.StartDate, displayOptions.EndDate)
                NetClosingValue = Rs1.Rows(0).Item(1) 'amount

            Else
                NetClosingQty = 0 : NetClosingRate = 0 : NetClosingValue = 0
            End If


            '' 3. Calculate 
            '' Get & save the gross cost for durable.
            Rs1 = GetDataTable(String.Format(QUERY.SQL.FRMMFGORDERDETAILS_QUERY_5, OrderNumber, SqlString(displayOptions.StartDate), SqlString(displayOptions.EndDate)))
            If Rs1.Rows.Count > 0 Then
                ' Column 1 of the first row is the gross value for the period; it is later added
                ' to the opening value on the Purchases row.
                NetGrossValue = Rs1.Rows(0).Item(1)
            Else
                NetGrossValue = 0
            End If

            '' Get and save the deduction cost for durable and non-durable items.

            Rs1 = GetDataTable(String.Format(QUERY.SQL.FRMMFGORDERDETAILS_QUERY_8, OrderNumber, SqlString(displayOptions.StartDate), SqlString(displayOptions.EndDate)))
            ' Column 1 is the consumed value and column 2 the consumed quantity; only the value is
            ' shown, on the Consumption row.
            If Rs1.Rows.Count > 0 Then
                NetCostValue = Rs1.Rows(0).Item(1)
                NetCostQty = Rs1.Rows(0).Item(2)

            Else
                NetCostValue = 0 : NetCostQty = 0
            End If

            '' Get the process name and its start and end dates for the order
            Rs1 = GetDataTable(String.Format(QUERY.SQL.FRMMFGORDERDETAILS_QUERY_2, OrderNumber, SqlString(displayOptions.StartDate), SqlString(displayOptions.EndDate)))
            ' The first row gives the process name and its start and end dates; with no rows the
            ' name becomes empty, so the header reads, for example, "42 []: " followed by the
            ' closing date.
            If Rs1.Rows.Count <> 0 Then
                stProcessName = Rs1.Rows(0).Item(0)
                stProcessStartDate = Rs1.Rows(0).Item(1)
                stProcessEndDate = Rs1.Rows(0).Item(2)
            Else
                stProcessName = "" : stProcessStartDate = Nothing : stProcessEndDate = Nothing
            End If

            ' The header cell reads order number, process name in brackets, then the closing date,
            ' for example "42 [Mixing]: " plus the date. The four children follow in this order:
            ' Opening Stock dated with the opening date, then Purchases, Consumption and Closing
            ' Stock dated with the closing date. Purchases shows the opening quantity plus
            ' GrossCostQty and the gross value plus the opening value; Consumption fills only the
            ' Amount cell. Each value array follows the column order Date, Particulars, Quantity,
            ' Rate, Amount.
            parentNode = tv.AppendNode(New Object() {OrderNumber & " [" & stProcessName & "]" & ": " & NetClosingDate, Nothing}, Nothing)

            '' Add Opening Amount ...
            tv.AppendNode(New Object() {NetOpeningDate, "Opening Stock", displayOptions.DispNumericFormatter.Format(NetOpeningQty), displayOptions.DispNumericFormatter.Format(NetOpeningRate), displayOptions.DispCurrencyFormatter.Format(NetOpeningValue), Nothing}, parentNode)

            '' Add Gross Amount...
            tv.AppendNode(New Object() {NetClosingDate, "Purchases", displayOptions.DispNumericFormatter.Format(NetOpeningQty + GrossCostQty), displayOptions.DispNumericFormatter.Format(GrossCostRate), displayOptions.DispCurrencyFormatter.Format(NetGrossValue + NetOpeningValue), Nothing}, parentNode)

            '' Add Deduction Amount ...
            tv.AppendNode(New Object() {NetClosingDate, "Consumption", Nothing, Nothing, displayOptions.DispCurrencyFormatter.Format(NetCostValue), Nothing}, parentNode)

            '' Add Closing Stock Value ...
            tv.AppendNode(New Object() {NetClosingDate, "Closing Stock", displayOptions.DispNumericFormatter.Format(NetClosingQty), displayOptions.DispNumericFormatter.Format(NetClosingRate), displayOptions.DispCurrencyFormatter.Format(NetClosingValue), Nothing}, parentNode)
        Next

    End Sub

    Private Sub GetDataForOrderDetails()
    End Sub
    Private Sub GetDataForOrderStatus()
    End Sub

    Private Sub PopulateTreeList()
        ' Sets the parent field for bound data; the costing branch instead links rows by passing
        ' the parent node to AppendNode.
        tv.ParentFieldName = "ParentId"
        ' The tree is disabled while it is rebuilt and enabled again after the selected branch
        ' returns.
        tv.Enabled = False

        Select Case displayOptions.ReportType
            Case eModule.eMfgOrderDetails.ORDER_DETAILS
                PopulateTreeListForOrderDetails()
            Case eModule.eMfgOrderDetails.ORDER_STATUS
                PopulateTreeListForOrderStatus()
            Case eModule.eMfgOrderDetails.ORDER_COSTING
                PopulateTreeListForOrderWiseCosting()
        End Select

        tv.Enabled = True

    End Sub

    Private Sub PopulateTreeListForOrderDetails()
    End Sub
    Private Sub PopulateTreeListForOrderStatus()
    End Sub

    ''' <summary>The rows of a query on the open company's database.</summary>
    Private Shared Function GetDataTable(ByVal sql As String) As DataTable
        ' A new DBMisc is created for each query, so nothing is kept open between the many calls
        ' in the costing loop.
        Return New DBMisc().GetDataTableSQL(sql)
    End Function

    ''' <summary>A date as a quoted SQL date literal ('yyyy-MM-dd'), for the report's query patterns.</summary>
    Private Shared Function SqlString(ByVal value As Date) As String
        ' The invariant culture keeps the digits and separators the same whatever the user's
        ' regional settings are, so the SQL text does not depend on locale.
        Return "'" & value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "'"
    End Function

    ''' <summary>
    ''' Returns the closing-stock rate of one item, godown and batch as valued up to endDate; the
    ''' result comes only from the StockValuation record found for those three keys.
    ''' </summary>
    Private Function GetClosingStockRate(ByVal id As Integer, ByVal godownID As Integer, ByVal BatchName As String, ByVal startDate As Date, ByVal endDate As Date, Optional ByVal method As eValuationMethod = eValuationMethod.Default) As Decimal
        Dim valuation As StockValuation.StockValuation
        Dim rate As Decimal = 0

        ' The valuation is built to run up to the end date, so the rate reflects all stock
        ' movements up to that day.
        valuation = New StockValuation.StockValuation(Method:=StockValuation.eValuationUpto.EndDate, endDate:=endDate)

        rate = valuation.GetStockData(GodownID:=godownID, StockItemID:=id, BatchName:=BatchName).mvarClosingStock.Rate

        valuation = Nothing

        Return rate

    End Function
    Private Sub PopulateTreeListForOrderWiseCosting()

        '' Create the first node
        With tv
            ' Wrapping column setup and GetData in one unbound-load batch lets the tree take all
            ' appended nodes at once, not one redraw per node.
            tv.BeginUnboundLoad()
            ' The columns must exist before the indexed caption and width settings below can reach
            ' them.
            tv.Columns.Add()
            tv.Columns.Add()
            tv.Columns.Add()
            tv.Columns.Add()

            tv.Columns.Add()
            tv.Columns.Add()

            ' Date and Particulars get 200 pixels and the numeric columns 100; no column allows
            ' editing, so the report is read-only.
            tv.Columns(0).Caption = "Date"
            tv.Columns(0).VisibleIndex = 0
            tv.Columns(0).Width = 200
            tv.Columns(0).AllowEdit = False

            tv.Columns(1).Caption = "Particulars"
            tv.Columns(1).VisibleIndex = 1
            tv.Columns(1).Width = 200
            tv.Columns(1).AllowEdit = False

            tv.Columns(2).Caption = "Quantity"
            tv.Columns(2).VisibleIndex = 2
            tv.Columns(2).Width = 100
            tv.Columns(2).AllowEdit = False

            tv.Columns(3).Caption = "Rate"
            tv.Columns(3).VisibleIndex = 3
            tv.Columns(3).Width = 100
            tv.Columns(3).AllowEdit = False

            tv.Columns(4).Caption = "Amount"
            tv.Columns(4).VisibleIndex = 4
            tv.Columns(4).Width = 100
            tv.Columns(4).AllowEdit = False

            ' The columns after Amount are hidden; the value arrays end with a Nothing entry that
            ' would otherwise show up as an empty column.
            tv.Columns(5).Visible = False

            tv.Columns(6).Visible = False

            ' Loading runs inside the batch opened above, so the nodes are appended before
            ' EndUnboundLoad.
            GetData()

            tv.EndUnboundLoad()
        End With

    End Sub


    ''' <summary>
    ''' Despite their names, the start-date label gets the duration text (the start date through the
    ''' pattern, then the end date appended) and the end-date label gets the produced quantity; a
    ''' total of 12.5 shows as "12.5/ unit", formatted for the current culture.
    ''' </summary>
    Private Sub ShowTotal(ByVal total As Decimal)
        Me.lblCostPerUnit.Text = total.ToString + "/ unit"
        Me.lblProcessStartDate.Text = String.Format(SRErrors.CONST_STR_MODULE_DURATION, displayOptions.StartDate) & displayOptions.EndDate
        Me.lblProcessEndDate.Text = String.Format(SRErrors.CONST_STR_TOTAL_QUANTITY_PRODUCED, displayOptions.TotalQuantityProduced)

    End Sub

    ''' <summary>
    ''' Returns True only when the numeric item id is a key of the chosen table; otherwise the
    ''' function ends without a Return and yields False. CInt fails on an id string that is not
    ''' numeric.
    ''' </summary>
    Public Function ItemNameSearch(ByVal ItemId As String, ByVal InwardStatus As Integer) As Boolean
        ' The Integer is compared with True converted to a number (-1 in Visual Basic); any other
        ' value, 0 and 1 included, searches the outward table.
        If InwardStatus = True Then
            If InwardStockItemId.Contains(CInt(ItemId)) Then
                Return True
            End If
        Else
            If OutwardStockItemId.Contains(CInt(ItemId)) Then
                Return True
            End If
        End If
    End Function
    Private Function GetOrderDue(ByVal bSalesOrder As Boolean) As Data.DataTable
    End Function
    Private Function GetClosingDue() As Data.DataTable
    End Function
    Private Sub RefreshData()
    End Sub
#End Region

#Region " Form Events "
    Private Sub frmMfgOrderDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub frmMfgOrderDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opening the form as a child of the main window keeps it inside the application's MDI
        ' frame.
        MyBase.MdiParent = App.MainForm
        Customize()
    End Sub
#End Region

#Region "Interface Methods"
    Private Sub Customize()
        ' Capitalizes only the first letter of the company name and keeps the rest as stored; an
        ' empty company name makes Substring throw.
        lblTitle.Text = UserDefaults.Company.Substring(0, 1).ToUpper + UserDefaults.Company.Substring(1, UserDefaults.Company.Length - 1) + EmptySpace(2) + "Manufacturing Details"
    End Sub

    ''' <summary>
    ''' Returns the WindowID of the current form.
    ''' </summary>
    ''' <returns>WindowID in a string format.</returns>
    ''' <remarks></remarks>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function
    ''' <summary>
    ''' Shows the customization dialog with the given tab.
    ''' </summary>
    ''' <param name="eTab">Tab to be displayed.</param>
    ''' <param name="iUserTabIndex">If multiple UserFields tab are present then this index tells which tab has to be activated.</param>
    ''' <param name="selectControl">Reference to the control to be selected.</param>
    ''' <remarks></remarks>
    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
    End Sub
    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        ' The leading space is part of the title the host receives.
        Return " Manufacturing Details"
    End Function
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub
    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' Options is converted late-bound to ParamMfgProcessOrderDetails, so an object of another
        ' type fails here; the data then loads at once.
        displayOptions = Options
        GetData()

    End Sub
    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
    End Sub
    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' Delegates to UpdateReport, so both entry points behave the same.
        UpdateReport()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
    End Sub

    Private Sub tv_NodeCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs) Handles tv.NodeCellStyle
        ' Cells outside a column whose field is "Total", including those with no column, are bold
        ' when their node has children, which makes each order header bold in the costing tree.
        If e.Column Is Nothing OrElse e.Column.FieldName <> "Total" Then
            If e.Node.HasChildren Then
                e.Appearance.Font = New Font(tv.Font, FontStyle.Bold)
            End If
            Return
        End If
        ' Cells in the "Total" column only turn blue and are never made bold.
        e.Appearance.ForeColor = Blue
    End Sub
#End Region

    Private Sub frmMfgOrderDetails_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The labels are stacked with 5-pixel gaps, and the second line reads the Top just set by
        ' the first: a start label at Top 10 and Height 20 puts the end label at 35 and, if it is
        ' also 20 high, the quantity label at 60.
        Me.lblProcessEndDate.Top = Me.lblProcessStartDate.Top + Me.lblProcessStartDate.Height + 5
        Me.lblQuantity.Top = Me.lblProcessEndDate.Top + Me.lblProcessEndDate.Height + 5
    End Sub
End Class
