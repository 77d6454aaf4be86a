' Defines a report form for a tax-deduction annexure and the serializable options object it
' carries. The constructor builds the form and its ParamAnnexure2, and the Load handler fills the
' options' Period from ReportsCore.Globals. The interface SetParam forwards to a parameterless
' SetParam, which loads the grid, draws borders, refreshes grd and calls the base preview, handing
' any exception to clsError.ShowErr. The form identifies itself through a fixed window ID and
' takes its title from a resource string. ParamAnnexure2 derives from ReportOptionsBase and
' exposes plain get/set properties over private backing fields, each implementing a member of
' IParamAnnexure2.
#Region "Imported Namespace"
Imports Microsoft.VisualBasic.Compatibility
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports BELMEVEL.Reports.BaseReports
Imports BELMEVEL.DataLayer
#End Region

<Serializable()> _
Partial Public Class frmAnnexure2
    Implements IReportForm, IWindowID

#Region "Class Variables"
    ''' <summary>
    ''' Created in the constructor. The Load handler writes Period into it.
    ''' </summary>
    Private DisplayOptions As ParamAnnexure2

    ''' <summary>
    ''' Column numbers for the deduction annexure. srno is pinned to 4, so the members run 4 to 13,
    ''' and columns 1 to 3 have no member.
    ''' </summary>
    Private Enum ECOL
        ''' <summary>
        ''' Each later member adds one to the one before it: PanNo is 5, TypeOfReturn 7,
        ''' AmountOfTaxDeducted 9 and DateOfFurnishing 13. Inserting or reordering a member
        ''' therefore shifts the column number of every member after it.
        ''' </summary>
        srno = 4
        PanNo
        Name
        TypeOfReturn
        DateForContract
        AmountOfTaxDeducted
        DateOnTaxDeducted
        DateOnTaxPaid
        TaxDedCertNumber
        DateOfFurnishing

    End Enum

    Dim lTypeOfReturn As Integer
    ''' <summary>
    ''' First column of the layout. It is tied to ECOL.srno, so it follows the enum.
    ''' </summary>
    Const lStartCol As Integer = ECOL.srno

#End Region

    Public Sub New()
        ' The base form is constructed first, then the designer controls, and only then the
        ' options object.
        MyBase.New()
        InitializeComponent()
        ' The Load handler dereferences DisplayOptions without a null check, so this assignment
        ' must stay in the constructor, which runs before Load.
        DisplayOptions = New ParamAnnexure2
    End Sub

#Region "Private Funcation"
    Private Sub GridLoadAnnexure()
    End Sub
    Private Sub PutBorders()
    End Sub

    Private Sub PutGrandTotal(ByRef cTypeOfReturn As Decimal, ByRef cAmountOfTaxDeducted As Decimal)

    End Sub
    Private Sub FillCustomizationGrid()
    End Sub
#End Region
#Region "Form Level Event Handlers"

    Private Sub grd_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cmd_save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub frmAnnexure2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub frmAnnexure2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Copies the global period into the options each time the form loads.
        DisplayOptions.Period = ReportsCore.Globals.Period
    End Sub
#End Region

#Region "Form Declarations"

    ''' <summary>
    ''' Load, borders, refresh, then preview, in the same order as frmAnnexure1.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "")
        ' Any exception from loading, bordering, refreshing or previewing stops the remaining
        ' steps and is shown through clsError.ShowErr instead of reaching the caller, so the
        ' caller receives no sign of failure.
        Try
            GridLoadAnnexure()
            PutBorders()
            ' The repaint comes after the borders are applied and before the base preview, so the
            ' preview follows the grid's latest state.
            Me.grd.Refresh()

            ' MyBase selects the base form's Preview directly, not the _Preview member declared on
            ' this class.
            MyBase.Preview()

        Catch oExp As Exception
            clsError.ShowErr(oExp)
        End Try
    End Sub

    ''' <summary>
    ''' Options is not read; the parameterless overload does the work.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
        Try
            ' Resolves to the overload with the optional fileName, using its default. That
            ' overload already catches its own exceptions, so this outer handler only sees an
            ' exception that escapes its Catch block, such as one thrown by ShowErr itself.
            SetParam()
        Catch oExp As Exception
            clsError.ShowErr(oExp)
        End Try

    End Sub

    Private Sub ExecuteQuery(ByRef lRow As Integer)

    End Sub
    Public Sub _Preview()

    End Sub

    ''' <summary>
    ''' The ID is a constant, so every instance of this form reports the same value.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

        ' Window key for this form, distinct from frmAnnexure1's so the two windows can be told
        ' apart.
        Return "BELMEVEL.ANNEXURE_2.ANNEXURE_2"
    End Function

    Public Sub _ShowExportDialog()
    End Sub

    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing)

    End Sub

    Public Sub UpdateReport()

    End Sub
    Public Function GetDateRange() As String

    End Function
    Public Function GetGridMergeOrder() As Boolean()
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
    End Function

    Public Function GetReportTitle() As String
        ' Title comes from resource 351 through the two-argument overload. frmAnnexure1 uses 350
        ' with the single-argument one.
        Return ResString(351, 0)
    End Function

    Public Sub ResizeToFit()
    End Sub
#End Region

End Class
#Region "Paramater Class"
''' <summary>
''' Serializable options holder with the same fields as ParamAnnexure1. Only Period is assigned by
''' the form.
''' </summary>
<Serializable()> _
Public Class ParamAnnexure2
    Inherits ReportOptionsBase
    Implements IParamAnnexure2

#Region "Class Variables"
    ''' <summary>
    ''' The backing fields start at the .NET defaults until a setter runs: 0 for the integers,
    ''' Nothing for the name and False for every flag.
    ''' </summary>
    Private mStockItemID As Integer
    Private mStockItemName As String
    Private mPeriod As Integer
    Private mShowGoodsIn As Boolean
    Private mShowGoodsOut As Boolean
    Private mShowClosingBalance As Boolean
    Private mShowVertical As Boolean
    Private mShowQty As Boolean
    Private mShowValue As Boolean
    Private mIsCompoundUnit As Boolean
    Private mShowAverageDetails As Boolean
    Private mIsHighestAndLowestBalance As Boolean

#End Region

#Region "Form Property"

    ''' <summary>
    ''' A property declared without an access modifier is Public in Visual Basic, so each of these
    ''' can be reached through the class as well as through IParamAnnexure2.
    ''' </summary>
    Property StockItemID() As Integer Implements IParamAnnexure2.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

    Property StockItemName() As String Implements IParamAnnexure2.StockItemName
        Get
            Return mStockItemName
        End Get
        Set(ByVal Value As String)
            mStockItemName = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any Integer exactly as given, with no range check, so the options hold
    ''' whatever ReportsCore.Globals.Period held at load time.
    ''' </summary>
    Property Period() As Integer Implements IParamAnnexure2.Period
        Get
            Return mPeriod
        End Get
        Set(ByVal Value As Integer)
            mPeriod = Value
        End Set
    End Property

    Property ShowGoodsIn() As Boolean Implements IParamAnnexure2.ShowGoodsIn
        Get
            Return mShowGoodsIn
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsIn = Value
        End Set
    End Property

    Property ShowGoodsOut() As Boolean Implements IParamAnnexure2.ShowGoodsOut
        Get
            Return mShowGoodsOut
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsOut = Value
        End Set
    End Property

    Property ShowClosingBalance() As Boolean Implements IParamAnnexure2.ShowClosingBalance
        Get
            Return mShowClosingBalance
        End Get
        Set(ByVal Value As Boolean)
            mShowClosingBalance = Value
        End Set
    End Property

    Property ShowVertical() As Boolean Implements IParamAnnexure2.ShowVertical
        Get
            Return mShowVertical
        End Get
        Set(ByVal Value As Boolean)
            mShowVertical = Value
        End Set
    End Property

    Property ShowQty() As Boolean Implements IParamAnnexure2.ShowQty
        Get
            Return mShowQty
        End Get
        Set(ByVal Value As Boolean)
            mShowQty = Value
        End Set
    End Property

    Property ShowValue() As Boolean Implements IParamAnnexure2.ShowValue
        Get
            Return mShowValue
        End Get
        Set(ByVal Value As Boolean)
            mShowValue = Value
        End Set
    End Property

    Property IsCompoundUnit() As Boolean Implements IParamAnnexure2.IsCompoundUnit
        Get
            Return mIsCompoundUnit
        End Get
        Set(ByVal Value As Boolean)
            mIsCompoundUnit = Value
        End Set
    End Property

    Property ShowAverageDetails() As Boolean Implements IParamAnnexure2.ShowAverageDetails
        Get
            Return mShowAverageDetails
        End Get
        Set(ByVal Value As Boolean)
            mShowAverageDetails = Value
        End Set
    End Property

    Property IsHighestAndLowestBalance() As Boolean Implements IParamAnnexure2.IsHighestAndLowestBalance
        Get
            Return mIsHighestAndLowestBalance
        End Get
        Set(ByVal Value As Boolean)
            mIsHighestAndLowestBalance = Value
        End Set
    End Property
#End Region

#Region "Form Method"

    ''' <summary>
    ''' This override does not call MyBase.Reset, so calling Reset on a ParamAnnexure2 runs only the
    ''' code in this body.
    ''' </summary>
    Public Overrides Sub Reset()

    End Sub

#End Region

End Class
#End Region
