Option Explicit On 

Imports GridExtensions
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Common.FuncAccount2
	
<Serializable(), BELMEVEL.ColorSchemeAttribute(ENUM_COLORSCHEME.Reports)> Partial Public Class frmGroupPaymentPerformance
    Inherits BaseReports
    Implements IReportForm, IWindowID

    ''' <summary>
    ''' Public field, so callers can replace it at any time. It is Nothing until assigned.
    ''' </summary>
    Public DisplayOptions As ParamGroupPaymentPerformance

    Dim rsParent As ADODB.Recordset
    Dim rsFormula As ADODB.Recordset
    Dim rsActuals As ADODB.Recordset
    ''' <summary>
    ''' Both flags start False until set.
    ''' </summary>
    Dim bIsSubGroup As Boolean
    Dim bDataToRefresh As Boolean
    Dim iStartCol As Integer 'iStartCol stores the start of date column 
    Dim dStartrow As Integer 'dStartrow stores the start of date column 
    Dim iTotalCol As Integer 'iTotalCol stores the total number of date column 
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until ReDim. Indexing it before that
    ''' throws.
    ''' </summary>
    Dim iArLevel() As Integer '------- stores which lavel you are at
    ''' <summary>
    ''' The three Hashtables return Nothing for a missing key. Add throws on a duplicate key, while
    ''' the indexer overwrites.
    ''' </summary>
    Dim dicExpand As System.Collections.Hashtable '- store group id against expand level
    Dim dicFormula As System.Collections.Hashtable '- store ledgername, criteria id, criteria me1 and me2 against ledgerid
    Dim dicActuals As System.Collections.Hashtable '- store actuals level columns against group id
    Dim lNav As Integer
    ''' <summary>
    ''' One As clause types all five names as StringCollection. Each stays Nothing until created.
    ''' </summary>
    Dim colNav, colNavGT, colNavForward, colNavGTForward, colCustomization As System.Collections.Specialized.StringCollection
    ''' <summary>
    ''' Starts as Nothing, not an empty string, until assigned.
    ''' </summary>
    Dim sGroupsList As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Customize()
    End Sub
    ''' <summary>
    ''' The options' group and the groups under it, as a list of IDs.
    ''' </summary>
    Private Function GetGroupsList() As String
        Dim groups As DataTable = New DBMisc().GetDataTableSQL("SELECT GroupID, ParentID FROM [Group]")
        Dim ids As New List(Of Integer) From {DisplayOptions.ParentGroupID}
        For i As Integer = 0 To groups.Rows.Count
            ids.AddRange(groups.Select().Where(Function(g) ids.Contains(CInt(g("ParentID"))) AndAlso Not ids.Contains(CInt(g("GroupID")))).Select(Function(g) CInt(g("GroupID"))).ToArray())
        Next
        sGroupsList = String.Join(",", ids)
        Return sGroupsList
    End Function

    ''' <summary>
    ''' The ledgers under the options' group with their bills as at the end date: billed (new
    ''' references), received against them, pending, and the days they took to pay on average.
    ''' </summary>
    Private Sub ShowGrid()
        grd.RowCount = 0
        grd.ColCount = 5
        For Each h As KeyValuePair(Of Integer, String) In New Dictionary(Of Integer, String) From {{1, "Particulars"}, {2, "Billed"}, {3, "Received"}, {4, "Pending"}, {5, "Avg. Days to Pay"}}
            grd(0, h.Key).Text = h.Value
        Next
        grd.ColWidth(1) = 200
        Dim datarow As Integer = 0
        FillLedgers(datarow, 0, GetGroupsList())
        PutGrandTotal()
    End Sub

    Private Sub MakeAutoColumn()

    End Sub

    Private Sub PutColorLine()

    End Sub

    ''' <summary>
    ''' nrow is ByRef, so any change made here reaches the caller's variable.
    ''' </summary>
    Private Sub ChangeView(ByRef nrow As Integer)

    End Sub

    Private Sub ExpandGroup(ByVal nrow As Integer)

    End Sub

    ''' <summary>
    ''' datarow is ByRef, so the caller's row variable sees every change made here and in the two
    ''' methods below.
    ''' </summary>
    Private Sub FillGroups(ByRef datarow As Integer, ByVal iLevel As Integer, _
                ByVal sGroupNameStyle As GridExtensions.Formatting, _
                ByVal iGroupID As Integer, ByVal sGroupName As String)
    End Sub

    Private Sub PutGroupsLedgers(ByVal iGroupID As Integer, ByRef datarow As Integer, ByVal iLevel As Integer, _
       ByVal eGroupNameStyle As GridExtensions.Formatting)
    End Sub

    ''' <summary>
    ''' The group id comes in as a String here and in GetLedgers, while FillGroups and
    ''' PutGroupsLedgers take an Integer, so callers convert between them.
    ''' Puts the ledgers of the groups (their IDs) that have bills, from datarow on: billed, received,
    ''' pending and the average days from a bill's date to the payments against it (weighted by the
    ''' amounts paid); returns the last row filled.
    ''' </summary>
    Private Function FillLedgers(ByRef datarow As Integer, ByVal iLevel As Integer, ByVal sGroupID As String) As Integer
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT l.Name, b.Name AS Ref, b.BillType, b.Amount, v.VoucherDate FROM BillAllocations b INNER JOIN Vouchers v ON v.VouchersID = b.VouchersID " &
            "INNER JOIN LEDGER l ON l.ID = b.LedgerID WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p0 AND l.ParentID IN (" & sGroupID & ") ORDER BY l.Name, v.VoucherDate", DisplayOptions.EndDate)
        dicActuals = New System.Collections.Hashtable
        For Each ledger As IGrouping(Of String, DataRow) In dt.Select().GroupBy(Function(r) r("Name").ToString())
            Dim billed, received, weighted As Decimal
            For Each bill As IGrouping(Of String, DataRow) In ledger.GroupBy(Function(r) r("Ref").ToString())
                Dim billDate As Date = bill.Min(Function(r) CDate(r("VoucherDate")))
                For Each r As DataRow In bill
                    If CInt(r("BillType")) = eBillType.NewRef Then billed += CDec(r("Amount"))
                    If CInt(r("BillType")) = eBillType.AgstRef Then
                        received += CDec(r("Amount"))
                        weighted += CDec(r("Amount")) * CDec((CDate(r("VoucherDate")) - billDate).TotalDays)
                    End If
                Next
            Next
            datarow += 1
            grd.RowCount = datarow
            grd(datarow, 1).Text = Space(iLevel * 2) & ledger.Key
            grd.Float(datarow, 2) = billed
            grd.Float(datarow, 3) = received
            grd.Float(datarow, 4) = billed - received
            grd.Float(datarow, 5) = If(received = 0, 0D, Math.Round(weighted / received, 1))
            dicActuals(ledger.Key) = New Decimal() {billed, received}
        Next
        Return datarow
    End Function

    Private Sub DrawAmountBorder(ByVal dParentrow As Integer)

    End Sub

    Private Sub PutGrandTotal()
        grdGT.ColCount = 5
        grdGT.RowCount = 1
        grdGT(0, 1).Text = "Grand Total"
        Dim totals As IEnumerable(Of Decimal()) = dicActuals.Values.Cast(Of Decimal())()
        grdGT.Float(0, 2) = totals.Sum(Function(t) t(0))
        grdGT.Float(0, 3) = totals.Sum(Function(t) t(1))
        grdGT.Float(0, 4) = totals.Sum(Function(t) t(0) - t(1))
    End Sub

    Public Sub GoForward()

    End Sub

    Public Sub GoBack()

    End Sub

    Private Function GetGroupName() As String

    End Function

    Private Sub WriteCustomizationSettings()

    End Sub

    Public Sub ReadCustomizationSettings(ByVal sFileCount As Integer)

    End Sub

    Private Sub GetGroupsAndAmount()
    End Sub

    Private Sub GetLedgers(ByVal sGroupID As String)

    End Sub

    ''' <summary>
    ''' The Load, Resize and Closed handlers have no Handles clause. Each runs only if attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub frmGroupPaymentPerformance_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub frmGroupPaymentPerformance_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub frmGroupPaymentPerformance_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    'private sub grd_CellDoubleClick() method is called when mouse double click on the grid.
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

    End Sub

    'private sub grd_KeyDown() method is called when keydown operation done on grid.
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub

    'private sub grd_CellClick() method is called when mouse click on the grid
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick

    End Sub
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColIndexChanged

    End Sub

#Region "Customizable Interface Implemetation"
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        UpdateReport()
    End Sub

    ''' <summary>
    ''' Private, so it can be reached only through an ICustomizable reference. selectControl is
    ''' ByRef, so anything assigned to it reaches the caller.
    ''' Opens the options dialog (DlgCRGroupPaymentPerformance: the group, the period); OK rebuilds the report.
    ''' </summary>
    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub
#End Region
#Region "Window ID Interface Implementation"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function
#End Region
#Region "ReportFormInterface Implementation"
    ''' <summary>
    ''' A call with no argument or with a String binds to this overload. Any other argument binds to
    ''' the Object overload below.
    ''' </summary>
    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        SetParam(New ParamGroupPaymentPerformance With {.ParentGroupID = Group.ePositonIndex.SundryDebtors, .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub
    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        DisplayOptions = CType(Options, ParamGroupPaymentPerformance)
        MyBase.Options = Options
    End Sub
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ShowGrid()
        Text = "Group Payment Performance"
    End Sub
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Group Payment Performance"
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return MyBase.GetDateRange()
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function

#End Region
    ''' <summary>
    ''' No Handles clause, so this runs only if attached with AddHandler.
    ''' </summary>
    Private Sub frmGroupPaymentPerformance_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
End Class

''' <summary>
''' Serialization stores the private m fields rather than the properties, so renaming a field breaks
''' reading data saved under the old name. ReportOptionsBase must be serializable as well, or
''' serializing this class throws.
''' </summary>
<Serializable()> Public Class ParamGroupPaymentPerformance
    Inherits ReportOptionsBase
    Implements IParamGroupPaymentPerformance

    Private mParentGroupID As Integer
    ''' <summary>
    ''' Each Implements clause names its interface member explicitly, so renaming a property here
    ''' leaves the interface member name unchanged.
    ''' </summary>
    Public Property ParentGroupID() As Integer Implements IParamGroupPaymentPerformance.ParentGroupID
        Get
            Return mParentGroupID
        End Get
        Set(ByVal Value As Integer)
            mParentGroupID = Value
        End Set
    End Property


    Private mSortingMethod As Integer
    Public Property SortingMethod() As Integer Implements IParamGroupPaymentPerformance.SortingMethod
        Get
            Return mSortingMethod
        End Get
        Set(ByVal Value As Integer)
            mSortingMethod = Value
        End Set
    End Property

    Private mAppearenceOfName As Integer
    Public Property AppearenceOfName() As Integer Implements IParamGroupPaymentPerformance.AppearenceOfName
        Get
            Return mAppearenceOfName
        End Get
        Set(ByVal Value As Integer)
            mAppearenceOfName = Value
        End Set
    End Property
    Private mIsLedgerWise As Boolean
    Public Property IsLedgerWise() As Boolean Implements IParamGroupPaymentPerformance.IsLedgerWise
        Get
            Return mIsLedgerWise
        End Get
        Set(ByVal Value As Boolean)
            mIsLedgerWise = Value
        End Set
    End Property
    Private mIsPrimeGroup As Boolean
    Public Property IsPrimeGroup() As Boolean Implements IParamGroupPaymentPerformance.IsPrimeGroup
        Get
            Return mIsPrimeGroup
        End Get
        Set(ByVal Value As Boolean)
            mIsPrimeGroup = Value
        End Set
    End Property
    Private mShowDetailed As Boolean
    Public Property ShowDetailed() As Boolean Implements IParamGroupPaymentPerformance.ShowDetailed
        Get
            Return mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            mShowDetailed = Value
        End Set
    End Property
    Private mExpandToAllLevel As Boolean
    Public Property ExpandToAllLevel() As Boolean Implements IParamGroupPaymentPerformance.ExpandToAllLevel
        Get
            Return mExpandToAllLevel
        End Get
        Set(ByVal Value As Boolean)
            mExpandToAllLevel = Value
        End Set
    End Property

    Public Sub New()
     
    End Sub
    Public Overrides Sub Reset()
    
    End Sub
End Class
