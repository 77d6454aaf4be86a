' Builds an excise stock register for one stock item. On UpdateReport, FillDataset queries the
' item's receipt and issue lines in the period, each with its share of its voucher's duty.
' FillDataNew1 then lays them out in grd, one row per line, and keeps running receipt totals in
' fields. PutGrandTotalNew copies those totals into grdGT, so it must come after FillDataNew1, and
' both read dt, which UpdateReport sets first. SetParam stores the options in both DisplayOptions
' and the base class, and ParamExciseStockRegister carries the chosen StockItemID.
#Region "Imports"
Imports DevExpress.XtraReports.UI
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.Format
Imports Syncfusion.Windows.Forms
Imports BELMEVEL.ColorScheme
Imports BELMEVEL.Reports.Dialogs
#End Region


<Serializable(), ColorSchemeAttribute(ENUM_COLORSCHEME.AERO)> Public Class frmExciseStockRegister
    Inherits BaseReports
    Implements ICustomizable, BELMEVEL.IReportForm, IWindowID

    Dim DisplayOptions As ParamExciseStockRegister
    Dim ds As DataSet
    Dim dt, dtExciseDuty As DataTable
    Dim sSql As String
    Dim count As Integer
    Dim bShowInReport As Boolean
#Region "Variabled that holds the minimum no of columns that varies depending upon 'NatureOfPurchase'"
    ''' <summary>
    ''' FillDataNew1 zeroes and accumulates TotalReceiptQty, TotalReceiptAssValue,
    ''' TotalReceiptTotDuty and TotalExciseDutyAmount, and PutGrandTotalNew reads them afterwards.
    ''' </summary>
    Dim TotalExciseAssassableValue As Decimal
    Dim TotalExciseDutyAmount As Decimal
    Dim TotalReceiptQty As Decimal
    Dim TotalReceiptAssValue As Decimal
    Dim TotalReceiptDutyPerUnit As Decimal
    Dim TotalReceiptTotDuty As Decimal
    Dim TotalReceiptCessPerUnit As Decimal
    Dim TotalReceiptTotCess As Decimal
#End Region
    ''' <summary>
    ''' Grid column numbers start at 1 because column 0 is the row header. FillDataNew1 indexes its
    ''' heads array as c - 1, so the header order must match these values.
    ''' </summary>
    Private Enum ECOL
        SlNo = 1
        InvoiceNo_Date = 2
        Name_Address_Supplier = 3
        NatureOfPurchase = 4
        Qty = 5
        Rate = 6
        AssessableValue = 7
        DutyPerUnit = 8
        TotalDuty = 9
        CessPerUnit = 10
        TotalCess = 11
        DutyDetails = 12
        IssuedQty = 13
        TotalDuty_Issue = 14
        TotalCess_Issue = 15
    End Enum

    Private Const RelationParentChild As String = "Parent-Child"
    Private Const RelationParentParent1 As String = "Parent-Parent1"
    Private htExciseColumn As Hashtable
    Private htTotalAssassableValue As Hashtable
    Private htTotalExciseDuty As Hashtable
    Dim startRow As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Customize()

    End Sub
    Private Function GetStockItemName() As String
        ' The title's item name is read from tblStockItem by the ID in DisplayOptions, bound to
        ' @p0.
        Return CStr(New DBMisc().ExecuteQueryReturnField("SELECT Name FROM tblStockItem WHERE ID = @p0", DisplayOptions.StockItemID) & "")
    End Function
    Private Sub InitialiseGrdDetNew()

    End Sub
    Private Sub AppendColumns(ByVal rowindex As Integer)

    End Sub
    Private Sub PutGrandTotal()

    End Sub
    ''' <summary>The register's totals (receipts, duty, issues) in the grand-total grid.</summary>
    Private Sub PutGrandTotalNew()
        ' grdGT copies grd's column count and widths so that each total sits under its column.
        ' RowCount 0 leaves only row 0, which is where the totals are written.
        grdGT.ColCount = grd.ColCount
        grdGT.RowCount = 0
        For c As Integer = 1 To grd.ColCount
            grdGT.ColWidths(c) = grd.ColWidths(c)
        Next
        grdGT(0, ECOL.Name_Address_Supplier).Text = "Grand Total"
        grdGT(0, ECOL.Qty).Text = TotalReceiptQty.ToString("N2")
        grdGT(0, ECOL.AssessableValue).Text = TotalReceiptAssValue.ToString("N2")
        grdGT(0, ECOL.TotalDuty).Text = TotalReceiptTotDuty.ToString("N2")
        ' Issued quantity is summed afresh from dt's rows whose Direction is -1, not from a
        ' running field.
        grdGT(0, ECOL.IssuedQty).Text = dt.Select("Direction = -1").Sum(Function(r) CDec(r("Quantity"))).ToString("N2")
        ' This is the running issue-duty total from FillDataNew1: each issue's quantity times the
        ' receipts' average duty per unit at that point.
        grdGT(0, ECOL.TotalDuty_Issue).Text = TotalExciseDutyAmount.ToString("N2")
    End Sub

    ''' <summary>
    ''' A row per receipt (its invoice, supplier, nature, quantity, rate, assessable value and the
    ''' duty it bore, per unit and in all) and per issue (the quantity issued and the duty it carries
    ''' out at the receipts' duty per unit so far).
    ''' </summary>
    Private Sub FillDataNew1()
        ' Header texts follow ECOL order. The invoice and supplier columns get width 150 and every
        ' other column 85.
        Dim heads As String() = {"Sl No.", "Invoice No. / Date", "Supplier / Buyer", "Nature", "Quantity", "Rate", "Assessable Value", "Duty per Unit", "Total Duty", "Cess per Unit", "Total Cess", "Duty Details", "Issued Qty", "Duty on Issue", "Cess on Issue"}
        grd.ColCount = heads.Length
        ' Data row i goes to grid row i + 1, under the header row.
        grd.RowCount = dt.Rows.Count
        For c As Integer = 1 To heads.Length
            grd(0, c).Text = heads(c - 1)
            grd.ColWidths(c) = If(c = ECOL.Name_Address_Supplier OrElse c = ECOL.InvoiceNo_Date, 150, 85)
        Next
        ' Totals are zeroed so that a refresh does not add onto the previous run's figures.
        TotalReceiptQty = 0 : TotalReceiptAssValue = 0 : TotalReceiptTotDuty = 0 : TotalExciseDutyAmount = 0
        ' This is the running average duty per unit over all receipts so far. It stays 0 until the
        ' first receipt, so an issue before any receipt carries no duty.
        Dim dutyPerUnit As Decimal
        ' Rows come ordered by date and then voucher, so the average at each issue reflects only
        ' the receipts before it.
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim r As DataRow = dt.Rows(i)
            Dim row As Integer = i + 1
            grd(row, ECOL.SlNo).Text = row.ToString()
            grd(row, ECOL.InvoiceNo_Date).Text = r("VoucherNumber").ToString() & " / " & CDate(r("VoucherDate")).ToString("d-MMM-yyyy")
            grd(row, ECOL.Name_Address_Supplier).Text = r("PartyName").ToString()
            grd(row, ECOL.NatureOfPurchase).Text = r("VoucherTypeName").ToString()
            Dim qty As Decimal = CDec(r("Quantity"))
            ' Direction 1 is a receipt; every other direction is shown as an issue, and the query
            ' has already left out 0.
            If CInt(r("Direction")) = 1 Then
                Dim duty As Decimal = Math.Round(CDec(r("Duty")), 2)
                TotalReceiptQty += qty : TotalReceiptAssValue += CDec(r("Amount")) : TotalReceiptTotDuty += duty
                ' Example: a receipt of 10 units with duty 50 gives 50 / 10 = 5. A second receipt
                ' of 30 units with duty 90 makes it 140 / 40 = 3.5, so a later issue of 4 units
                ' carries 14.00.
                dutyPerUnit = If(TotalReceiptQty = 0, 0D, TotalReceiptTotDuty / TotalReceiptQty)
                grd(row, ECOL.Qty).Text = qty.ToString("N2")
                grd(row, ECOL.Rate).Text = CDec(r("Rate")).ToString("N2")
                grd(row, ECOL.AssessableValue).Text = CDec(r("Amount")).ToString("N2")
                ' This per-row figure uses this receipt alone, unlike dutyPerUnit. A zero quantity
                ' shows 0 instead of dividing by zero.
                grd(row, ECOL.DutyPerUnit).Text = If(qty = 0, 0D, duty / qty).ToString("N2")
                grd(row, ECOL.TotalDuty).Text = duty.ToString("N2")
            Else
                grd(row, ECOL.IssuedQty).Text = qty.ToString("N2")
                ' Issue duty is rounded to 2 places, and the same rounded amount goes into
                ' TotalExciseDutyAmount, so the grand total equals the sum of the shown figures.
                grd(row, ECOL.TotalDuty_Issue).Text = Math.Round(qty * dutyPerUnit, 2).ToString("N2")
                TotalExciseDutyAmount += Math.Round(qty * dutyPerUnit, 2)
            End If
        Next
    End Sub
    Private Sub PutColumnBorders()

    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' A new ParamExciseStockRegister is not a String, so this call goes to the Object overload
        ' and starts from default options.
        SetParam(New ParamExciseStockRegister)
    End Sub
    ''' <summary>
    ''' The DisplayOptions parameter shadows the field of the same name, so inside this function the
    ''' field is reachable only as Me.DisplayOptions.
    ''' </summary>
    ''' <summary>
    ''' The options' stock item's lines in and out over the period (the first item by name when none
    ''' is chosen), each receipt with the duty its voucher bore (its lines to ledgers under Duties &amp;
    ''' Taxes) shared among the voucher's item lines by value.
    ''' </summary>
    Private Function FillDataset(ByVal DisplayOptions As ParamExciseStockRegister) As DataSet
        Dim db As New DBMisc
        ' When no item is chosen, the first ID ordered by Name is written back into the options
        ' object, which UpdateReport passes in as the field. Later calls and the title therefore
        ' see the same item, and a Nothing result gives 0.
        If DisplayOptions.StockItemID = 0 Then DisplayOptions.StockItemID = CInt(If(db.ExecuteQueryReturnField("SELECT ID FROM tblStockItem ORDER BY Name"), 0))
        ' A line's duty is its voucher's total allocations to ledgers whose ParentID is 140,
        ' scaled by this line's Amount over the sum of all line amounts on that voucher. For
        ' example, duty 100 on a voucher with lines of 300 and 700 gives 30 and 70. ISNULL turns a
        ' voucher with no such allocations into 0. An unset start or end date (Date.MinValue)
        ' widens to 1 Jan 1900 or to the last date Date.MaxValue allows, so the range then covers
        ' every line.
        Dim lines As DataTable = db.GetDataTableSQL("SELECT l.VouchersID, l.VoucherNumber, l.VoucherDate, l.PartyName, l.VoucherTypeName, l.Quantity, l.Rate, l.Amount, l.Direction, " &
            "ISNULL((SELECT SUM(a.Amount) FROM AccountingAllocations a INNER JOIN LEDGER g ON g.ID = a.LedgerID WHERE a.VouchersID = l.VouchersID AND g.ParentID = 140), 0) * l.Amount / " &
            "(SELECT SUM(t.Amount) FROM StockVoucherLines t WHERE t.VouchersID = l.VouchersID) AS Duty " &
            "FROM StockVoucherLines l WHERE l.StockItemsID = @p0 AND l.Direction <> 0 AND l.VoucherDate >= @p1 AND l.VoucherDate <= @p2 ORDER BY l.VoucherDate, l.VouchersID",
            DisplayOptions.StockItemID, If(DisplayOptions.StartDate = Date.MinValue, New Date(1900, 1, 1), DisplayOptions.StartDate), If(DisplayOptions.EndDate = Date.MinValue, Date.MaxValue.Date, DisplayOptions.EndDate))
        ' The lines table is the data set's only table, and UpdateReport reads it as Tables(0).
        Dim result As New DataSet
        result.Tables.Add(lines)
        Return result
    End Function
    Private Function FillDatasetPurchaseRegister(ByVal DisplayOptions As ParamExciseStockRegister) As DataSet
        Return Nothing
    End Function
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' Options must be a ParamExciseStockRegister or CType throws, and the same object
        ' reference is handed to the base class.
        DisplayOptions = CType(Options, ParamExciseStockRegister)
        MyBase.Options = Options
    End Sub

    Private Sub frmExciseStockRegister_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub frmExciseStockRegister_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub

    Private Sub frmExciseStockRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' A refresh rebuilds the whole report from the database.
        UpdateReport()
    End Sub

    Private Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, _
        Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        ' The base customize dialog is given this form's DisplayOptions to edit.
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub
    ''' <summary>The item's receipts and issues with their duty (FillDataset), the totals below.</summary>
    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport
        ' FillDataset may set DisplayOptions.StockItemID, so it must run before GetReportTitle
        ' looks up the item name.
        ds = FillDataset(DisplayOptions)
        dt = ds.Tables(0)
        FillDataNew1()
        PutGrandTotalNew()
        Text = GetReportTitle()
    End Sub
    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
        ' The item name is queried afresh on every call.
        Return "Excise Stock Register: " & GetStockItemName()
    End Function
    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
        Return Nothing
    End Function
    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function
    Public Overloads Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        ' The detail grid comes first and the grand-total grid second.
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function

#Region "XML Overrides"

    Protected Overloads Overrides Function GetXML() As String
        Return Nothing
    End Function
#End Region

End Class

#Region "Parameter Class"
''' <summary>
''' StockItemID 0 means no item is chosen, and FillDataset then replaces it with the first item by
''' name. Reset leaves the ID as it is.
''' </summary>
<Serializable()> Public Class ParamExciseStockRegister
    Inherits ReportOptionsBase
    Implements IParamExciseStockRegister
    Private mStockItemID As Integer

    Public Sub New()
    End Sub
    Public Overrides Sub Reset()
    End Sub
    Public Property StockItemID() As Integer Implements IParamExciseStockRegister.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

End Class
#End Region
