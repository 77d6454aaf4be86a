' Stores the options for the fund flow and group interest reports, and shows the fund flow report
' in a form. ParamFundFlow holds display flags, and gets its StartDate and EndDate period from
' ReportOptionsBase. Both ParamFundFlow.GetData and the form's UpdateReport give such an options
' object to a new FundFlowData and cast its result to BalanceSheet.Data. The form needs SetParam
' to run before UpdateReport. UpdateReport then passes the data's Left and Right sides, with three
' of the flags, to frmBalanceSheet.ShowSides, which fills grd and grdGT.
Imports BELMEVEL.Reports.Collection

Imports System.Math
Imports Syncfusion.Windows.Forms.Grid
Imports ADODB

Imports Configuration.LoadSettings
#Region "ParamFundFlow"
''' <summary>
''' Marked Serializable so the options object can be serialized with its fields. Each field here is
''' a Boolean, an Integer, a String or an enum value.
''' </summary>
<Serializable()> _
Public Class ParamFundFlow
    Inherits ReportOptionsBase
    Implements IParamFundFlow

#Region "Member Variables"

    ''' <summary>
    ''' UpdateReport passes ShowDetail, ShowVertical and ShowPercent straight to
    ''' frmBalanceSheet.ShowSides, so these three flags set the grid layout each time the report is
    ''' built.
    ''' </summary>
    Private mShowVertical As Boolean
    Private mShowPercent As Boolean
    Private mShowDetail As Boolean

    Private mAutoColGroup As Integer
    Private mAutoRepeat As AutoRepeatStyle
    Private mColumnID As String
    Private mTotalColumnID As Boolean
    Private mShowTotalColumn As Boolean
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Reset is overridable, so a subclass override of Reset runs here during construction, before
    ''' that subclass's own constructor body.
    ''' </summary>
    Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' Only the base options are reset. The fields of this class keep their values, which for a new
    ''' instance are False, 0, Nothing and the zero value of AutoRepeatStyle.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub

#End Region

#Region "Properties"

    Public Property ShowVertical() As Boolean Implements IParamFundFlow.ShowVertical
        Get
            Return mShowVertical
        End Get
        Set(ByVal Value As Boolean)
            mShowVertical = Value
        End Set
    End Property

    Public Property ShowPercent() As Boolean Implements IParamFundFlow.ShowPercent
        Get
            Return mShowPercent
        End Get
        Set(ByVal Value As Boolean)
            mShowPercent = Value
        End Set
    End Property

    Public Property ShowDetail() As Boolean Implements IParamFundFlow.ShowDetail
        Get
            Return mShowDetail
        End Get
        Set(ByVal Value As Boolean)
            mShowDetail = Value
        End Set
    End Property

    Public Property AutoColGroup() As Integer Implements IParamFundFlow.AutoColGroup
        Get
            Return mAutoColGroup
        End Get
        Set(ByVal Value As Integer)
            mAutoColGroup = Value
        End Set
    End Property


    Public Property AutoRepeat() As AutoRepeatStyle Implements IParamFundFlow.AutoRepeat
        Get
            Return mAutoRepeat
        End Get
        Set(ByVal Value As AutoRepeatStyle)
            mAutoRepeat = Value
        End Set
    End Property


    Public Property ColumnID() As String Implements IParamFundFlow.ColumnID
        Get
            Return mColumnID
        End Get
        Set(ByVal Value As String)
            mColumnID = Value
        End Set
    End Property

    Public Property TotalColumnID() As Boolean Implements IParamFundFlow.TotalColumnID
        Get
            Return mTotalColumnID
        End Get
        Set(ByVal Value As Boolean)
            mTotalColumnID = Value
        End Set
    End Property
    Public Property ShowTotalColumn() As Boolean Implements IParamFundFlow.ShowTotalColumn
        Get
            Return mShowTotalColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowTotalColumn = Value
        End Set
    End Property


#End Region

    ''' <summary>The fund flow figures for these options (built by FundFlowData).</summary>
    Public Function GetData() As Collection.BalanceSheet.Data
        ' Each call builds a new FundFlowData, so the result reflects these options as they are at
        ' the moment of the call.
        Dim builder As New FundFlowData
        builder.DisplayOptions = Me
        ' CType throws InvalidCastException if the builder returns anything other than a
        ' BalanceSheet.Data. A Nothing result comes back as Nothing.
        Return CType(builder.GetData(), Collection.BalanceSheet.Data)
    End Function
End Class
#End Region

#Region "ParamGroupInterest"
''' <summary>
''' Options for the group interest report, covering grouping, parent group, sorting, name display
''' and detail level. It only stores values, and like ParamFundFlow its Reset resets only the base
''' options.
''' </summary>
<Serializable()> _
Public Class ParamGroupInterest
    Inherits ReportOptionsBase
    Implements IParamGroupInterest


#Region "Member variables"
    Private mIsGroupWise As Boolean
    Private mParentGroupID As Integer

    ''' <summary>
    ''' SortingMethod and AppearenceOfName are plain Integers with no range check, so each property
    ''' returns whatever a caller last set.
    ''' </summary>
    Private mSortingMethod As Integer
    Private mAppearenceOfName As Integer
    Private mIsIntReceivable As Integer
    Private mIsPrimeGroup As Boolean

    Private mShowDetailed As Boolean
    Private mExpandToAllLevel As Boolean


#End Region

#Region "Constructor"

    ''' <summary>
    ''' As in ParamFundFlow, the overridable Reset runs inside the constructor, so a subclass
    ''' override runs before that subclass's own constructor body.
    ''' </summary>
    Sub New()
        Reset()
    End Sub

    Public Overrides Sub Reset()
        MyBase.Reset()

    End Sub

#End Region

#Region "Properties"

    Public Property IsGroupWise() As Boolean Implements IParamGroupInterest.IsGroupWise
        Get
            Return mIsGroupWise
        End Get
        Set(ByVal Value As Boolean)
            mIsGroupWise = Value
        End Set
    End Property


    Public Property ParentGroupID() As Integer Implements IParamGroupInterest.ParentGroupID
        Get
            Return mParentGroupID
        End Get
        Set(ByVal Value As Integer)
            mParentGroupID = Value
        End Set
    End Property

    Public Property SortingMethod() As Integer Implements IParamGroupInterest.SortingMethod
        Get
            Return mSortingMethod
        End Get
        Set(ByVal Value As Integer)
            mSortingMethod = Value
        End Set
    End Property

    Public Property AppearenceOfName() As Integer Implements IParamGroupInterest.AppearenceOfName
        Get
            Return mAppearenceOfName
        End Get
        Set(ByVal Value As Integer)
            mAppearenceOfName = Value
        End Set
    End Property

    Public Property IsIntReceivable() As Integer Implements IParamGroupInterest.IsIntReceivable
        Get
            Return mIsIntReceivable
        End Get
        Set(ByVal Value As Integer)
            mIsIntReceivable = Value
        End Set
    End Property

    Public Property IsPrimeGroup() As Boolean Implements IParamGroupInterest.IsPrimeGroup
        Get
            Return mIsPrimeGroup
        End Get
        Set(ByVal Value As Boolean)
            mIsPrimeGroup = Value
        End Set
    End Property

    Public Property ShowDetailed() As Boolean Implements IParamGroupInterest.ShowDetailed
        Get
            Return mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            mShowDetailed = Value
        End Set
    End Property


    Public Property ExpandToAllLevel() As Boolean Implements IParamGroupInterest.ExpandToAllLevel
        Get
            Return mExpandToAllLevel
        End Get
        Set(ByVal Value As Boolean)
            mExpandToAllLevel = Value
        End Set
    End Property

#End Region

  
End Class
#End Region


#Region " frmFundFlow "
<Serializable(), _
    ColorSchemeAttribute(ENUM_COLORSCHEME.GROUP_INTEREST)> _
Partial Public Class frmFundFlow
    Inherits BaseReports
    Implements IReportForm
    Implements IWindowID

    Dim flagAutoRepeat As Boolean

    ''' <summary>
    ''' Holds the result of the most recent UpdateReport. Each update replaces it, and it stays
    ''' Nothing until the first update.
    ''' </summary>
    Dim data As Reports.Collection.BalanceSheet.Data


    ''' <summary>
    ''' SetParam sets this field, and UpdateReport and ShowCustomize read it. It must not be Nothing
    ''' when UpdateReport runs, because UpdateReport reads its ShowDetail, ShowVertical and
    ''' ShowPercent flags.
    ''' </summary>
    Public DisplayOptions As ParamFundFlow

    ''' <summary>
    ''' Builds only the designer controls. No options are set and no data is loaded until SetParam
    ''' and UpdateReport are called.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "Form Properties"

#End Region

    Private CashMergeData As FundFlowMergeData
    Private merge As Reports.Collection.BalanceSheet.Data
    Private columnGroup As Reports.Collection.BalanceSheet.ColGroupCollection
    Private arrColGroupId() As String
    Dim arrCompanyDate As ArrayList

    Private arrTotal() As Decimal
    Private arrTotalRight() As Decimal
    Dim arrColumnRange() As ColumnRange(Of ParamFundFlow)
    Private Sub Customize()

        MapText()
    End Sub
#Region " Fill Methods "
    ''' <summary>
    ''' ShowGrid new version
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowGridNew()

    End Sub

   
    Private Sub FillXmlData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childAmountCol As Integer, ByVal amountCol As Integer, ByVal perCol As Integer, ByVal rows As Reports.Collection.BalanceSheet.RowCollection, ByRef level As Integer)

    End Sub
    Private Sub FillWorkingCapitalXmlData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal opbalCol As Integer, ByVal clbalCol As Integer, ByVal wcIncCol As Integer, ByVal rows As Reports.Collection.BalanceSheet.WorkingCapitalRowCollection, ByRef level As Integer)

    End Sub
    Private Sub ShowGridNewVer()

    End Sub

    Private Sub FillHeader()

    End Sub
 
    Private Sub FillXmlMergeData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childamountcol As Integer, ByVal camountcol As Integer, ByVal percol As Integer, ByVal rows As Reports.Collection.BalanceSheet.RowCollection, ByRef level As Integer)

    End Sub
   
    Public Sub SetarrColumnrangeDetails(ByVal nameCol As Integer, ByVal childamountcol As Integer, ByVal camountcol As Integer, ByVal percol As Integer, ByVal cols As Reports.Collection.BalanceSheet.ColGroupCollection)

    End Sub

   
    Private Sub FillMergeAmount(ByVal rowindex As Integer, ByVal childamountcol As Integer, ByVal camountcol As Integer, ByVal percol As Integer, ByVal col As Reports.Collection.BalanceSheet.ColGroup, ByVal row As Reports.Collection.BalanceSheet.Row, ByVal level As Integer)

    End Sub
    Private Sub FillVerWorkingCapitalXmlData(ByRef rowIndex As Integer, ByVal nameCol As Integer, ByVal childAmountCol As Integer, ByVal amountCol As Integer, ByVal perCol As Integer, ByVal rows As Reports.Collection.BalanceSheet.WorkingCapitalRowCollection, ByVal name As String, ByRef level As Integer)

    End Sub
#End Region

    Public Function GetOpeningBalance(ByVal sDateSql As String) As Object

    End Function
    
   
    


#Region " Standard Report Menu Events "

    ''' <summary>
    ''' Every resize goes through ResizeToFit, the same method the IReportForm interface exposes to
    ''' callers.
    ''' </summary>
    Private Sub frmFundFlow_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ResizeToFit()
    End Sub
    Private Sub frmFundFlow_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Handle cell clcik of the normal grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grd_CellClick(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub

    ''' <summary>
    ''' Handle cell clcik of the group top grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdGT_CellDoubleClick(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)

    End Sub

    ''' <summary>
    ''' Refreshes the report UI without fetching the data again
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' UpdateReport builds a new FundFlowData from the current DisplayOptions, so a refresh
        ' works out the figures again rather than reusing the data field.
        UpdateReport()
    End Sub

#End Region

#Region "IReportForm Members"


    ''' <summary>
    ''' Opens the options dialog (DlgCRFundFlow, with the period); OK rebuilds the report.
    ''' </summary>
    Private Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        ' Passes the form's current DisplayOptions object to the base dialog helper. The tab, the
        ' user tab index and the by-reference selectControl go through unchanged.
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

    Private dicFlow As Hashtable
    Private dicOpBal As Hashtable
    Private dicStock As Hashtable
    Private iStartCol As Integer
    Private iTotalCol As Integer
    Private dStartrow As Integer
    Private lAutoColGroup As Integer
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Fixed identifier for this window, the same for every instance of the form.
        Return "FundFlow"
    End Function


    Private cTotalSource As Decimal
    Private cTotalApplication As Decimal
    Private cForexGainLoss As Decimal
    Private cSalesBillsPending As Decimal
    Private cPurchaseBillsPending As Decimal
    Private cSalesClear As Decimal
    Private cPurchaseClear As Decimal
    Private cOpeningStock As Decimal
    Private cClosingStock As Decimal
    Public cNett As Decimal
    Private paramPL As ParamProfitLoss
    Private rsGroup As Recordset
    Private rsOpenBal As Recordset
    Private rsForex As Recordset


#Region " HTML Viewer Methods "
    ''' <summary>
    ''' Sets the Params for the Given FileName
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' With no options given, the report runs from 1 January of the current year to today, with
        ' detail shown. For example, on 15 March it covers 1 January to 15 March of that year. The
        ' new object goes to the Object overload below, because a ParamFundFlow cannot convert to
        ' the String parameter of this one.
        SetParam(New ParamFundFlow With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .ShowDetail = True})
    End Sub
    ''' <summary>
    ''' Sets the Params from a given Options Object Passed
    ''' </summary>
    ''' <param name="Options"></param>
    ''' <remarks></remarks>
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' CType throws InvalidCastException for any object that is not a ParamFundFlow, and it
        ' does so before either field is set. Nothing is accepted and leaves both fields Nothing.
        DisplayOptions = CType(Options, ParamFundFlow)
        ' The typed field and the base Options now refer to the same object, so a change made
        ' through one is seen through the other.
        MyBase.Options = Options

    End Sub

#End Region
    Private Sub frmFundFlow_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


       
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub


    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub


    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub

   
    ''' <summary>
    ''' Resizes the report to fit the current window size
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub
    ''' <summary>
    ''' The sources and applications of funds (FundFlowData), side by side (vertical when the options say so), with their totals.
    ''' </summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Builds the data the same way ParamFundFlow.GetData does, then keeps it in the data field
        ' for the rest of the form.
        data = CType(New FundFlowData With {.DisplayOptions = DisplayOptions}.GetData(), Reports.Collection.BalanceSheet.Data)
        ' Left and Right are the two sides of the statement. The three option flags go through
        ' unchanged, so the layout of both grids follows the options on every update.
        frmBalanceSheet.ShowSides(grd, grdGT, data.Left, data.Right, DisplayOptions.ShowDetail, DisplayOptions.ShowVertical, DisplayOptions.ShowPercent)
        ' The caption is set only after the grids are filled, and it is "Fund Flow" whatever the
        ' options are.
        Text = GetReportTitle()
    End Sub

    ''' <summary>
    ''' Returns the Report Title
    ''' </summary>
    ''' <returns>String - Report Title</returns>
    ''' <remarks></remarks>
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Fund Flow"
    End Function 'GetReportTitle

    ''' <summary>
    ''' Returns the Date Range filter text
    ''' </summary>
    ''' <returns>String - Date Range</returns>
    ''' <remarks></remarks>
    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        ' Leaves the work entirely to the base class, which holds the same options object through
        ' Options once SetParam has run.
        Return MyBase.GetDateRange()
    End Function 'GetDateRange


    ''' <summary>
    ''' Returns an array of Booleans containing Grid merge info
    ''' </summary>
    ''' <returns>Array of Booleans</returns>
    ''' <remarks></remarks>
    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        ' Both entries are False, and the array has as many entries as GetGrids returns grids.
        Dim mergeOrder() As Boolean = {False, False}
        Return mergeOrder
    End Function 'GetGridMergeOrder

    ''' <summary>
    ''' Returns an array of Grids present in the Report
    ''' </summary>
    ''' <returns>Array of Grids</returns>
    ''' <remarks></remarks>
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' grd comes first and grdGT second, the same order in which UpdateReport passes them to
        ' ShowSides.
        Dim grids() As Syncfusion.Windows.Forms.Grid.GridControl = {grd, grdGT}
        Return grids
    End Function 'GetGrids

#End Region


  

    
    Private Sub grdGT_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub frmFundFlow_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles MyBase.Invalidated

    End Sub

    Protected Overrides Function GetXML() As String

        ' Returns Nothing, so this override supplies no XML from this form.
        Return Nothing

    End Function

    Private Sub grdGT_RowsInserting(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRangeInsertingEventArgs)

    End Sub
End Class 'frmFundFlow
#End Region 'Class frmFundFlow
