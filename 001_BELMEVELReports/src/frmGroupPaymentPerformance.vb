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

    Private Sub Customize()
    End Sub
    Private Function GetGroupsList() As String

    End Function

    Private Sub ShowGrid()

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
    ''' </summary>
    Private Function FillLedgers(ByRef datarow As Integer, ByVal iLevel As Integer, ByVal sGroupID As String) As Integer

    End Function

    Private Sub DrawAmountBorder(ByVal dParentrow As Integer)

    End Sub

    Private Sub PutGrandTotal()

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

    End Sub

    ''' <summary>
    ''' Private, so it can be reached only through an ICustomizable reference. selectControl is
    ''' ByRef, so anything assigned to it reaches the caller.
    ''' </summary>
    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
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
    End Sub
    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
    End Sub
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle

    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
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
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property


    Private mSortingMethod As Integer
    Public Property SortingMethod() As Integer Implements IParamGroupPaymentPerformance.SortingMethod
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Private mAppearenceOfName As Integer
    Public Property AppearenceOfName() As Integer Implements IParamGroupPaymentPerformance.AppearenceOfName
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property
    Private mIsLedgerWise As Boolean
    Public Property IsLedgerWise() As Boolean Implements IParamGroupPaymentPerformance.IsLedgerWise
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Private mIsPrimeGroup As Boolean
    Public Property IsPrimeGroup() As Boolean Implements IParamGroupPaymentPerformance.IsPrimeGroup
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Private mShowDetailed As Boolean
    Public Property ShowDetailed() As Boolean Implements IParamGroupPaymentPerformance.ShowDetailed
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Private mExpandToAllLevel As Boolean
    Public Property ExpandToAllLevel() As Boolean Implements IParamGroupPaymentPerformance.ExpandToAllLevel
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Sub New()
     
    End Sub
    Public Overrides Sub Reset()
    
    End Sub
End Class
