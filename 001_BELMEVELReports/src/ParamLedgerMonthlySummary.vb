' Holds the options for the ledger monthly summary report: the ledger or group, period, voucher
' type, display switches and window details. There are two sets of display switches. The Show*
' properties are the ones Reset clears. The chk* auto-properties are the ones the drill-down
' constructor fills. The drill-down constructor also keeps the calling report's data function and
' its remaining arguments, so the opened report can reuse them. frmLedgerMonthlySummary builds its
' grid from LedgerName, StartDate and EndDate alone.
Imports Nini.Config


<Serializable()> _
Public Class ParamLedgerMonthlySummary
    Inherits ReportOptionsBase
    Implements IParamLedgerMonthlySummary
#Region "Private Variables"


    ''' <summary>
    ''' Reset sets this to Nothing, which for an enum is the member with value zero.
    ''' </summary>
    Private mPeriod As ENUM_PERIOD
    Private mLedgerID As Integer
    Private mGroupID As Integer
    Private mFromNegativeStock As Boolean
    Private mFromGroupSummary As Boolean
    Private mFromBalanceSheet As Boolean
    Private mShowAverage As Boolean
    Private mShowPercent As Boolean
    Private mShowClosingBal As Boolean
    Private mShowNettTrans As Boolean
    Private mShowHighLowBal As Boolean
    ''' <summary>
    ''' Reset sets VchTypeAbbr, VchTypeName and VchTypeID together, to the "All Voucher Types" text
    ''' and -1. If you change one of these defaults, change the others with it.
    ''' </summary>
    Private mVchTypeAbbr As String
    Private mVchTypeName As String
    Private mVchTypeID As Integer
    ''' <summary>
    ''' Its reset value is 1, not 0.
    ''' </summary>
    Private mAutoRepeat As Integer
    Private mColumnID As String
    Private mTotalColumnID As Boolean
    ''' <summary>
    ''' Reset leaves this field unchanged.
    ''' </summary>
    Private mWindowID As String

#Region "Properties"

    Public Property Period() As ENUM_PERIOD Implements IParamLedgerMonthlySummary.Period
        Get
            Return Me.mPeriod
        End Get
        Set(ByVal Value As ENUM_PERIOD)
            Me.mPeriod = Value
        End Set
    End Property
    Public Property LedgerID() As Integer Implements IParamLedgerMonthlySummary.LedgerID
        Get
            Return Me.mLedgerID
        End Get
        Set(ByVal Value As Integer)
            Me.mLedgerID = Value
        End Set
    End Property
    Public Property GroupID() As Integer Implements IParamLedgerMonthlySummary.GroupID
        Get
            Return Me.mGroupID
        End Get
        Set(ByVal Value As Integer)
            Me.mGroupID = Value
        End Set
    End Property

    Public Property FromNegativeStock() As Boolean Implements IParamLedgerMonthlySummary.FromNegativeStock
        Get
            Return Me.mFromNegativeStock

        End Get
        Set(ByVal Value As Boolean)
            Me.mFromNegativeStock = Value
        End Set
    End Property

    Public Property FromGroupSummary() As Boolean Implements IParamLedgerMonthlySummary.FromGroupSummary
        Get
            Return Me.mFromGroupSummary
        End Get
        Set(ByVal Value As Boolean)
            Me.mFromGroupSummary = Value
        End Set
    End Property
    Public Property FromBalanceSheet() As Boolean Implements IParamLedgerMonthlySummary.FromBalanceSheet
        Get
            Return Me.mFromBalanceSheet
        End Get
        Set(ByVal Value As Boolean)
            Me.mFromBalanceSheet = Value
        End Set
    End Property
    Public Property ShowAverage() As Boolean Implements IParamLedgerMonthlySummary.ShowAverage
        Get
            Return Me.mShowAverage
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowAverage = Value
        End Set
    End Property
    Public Property ShowPercent() As Boolean Implements IParamLedgerMonthlySummary.ShowPercent
        Get
            Return Me.mShowPercent
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowPercent = Value
        End Set
    End Property
    Public Property ShowClosingBal() As Boolean Implements IParamLedgerMonthlySummary.ShowClosingBal
        Get
            Return Me.mShowClosingBal
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowClosingBal = Value
        End Set
    End Property
    Public Property ShowNettTrans() As Boolean Implements IParamLedgerMonthlySummary.ShowNettTrans
        Get
            Return Me.mShowNettTrans
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowNettTrans = Value
        End Set
    End Property

    Public Property ShowHighLowBal() As Boolean Implements IParamLedgerMonthlySummary.ShowHighLowBal
        Get
            Return Me.mShowHighLowBal
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowHighLowBal = Value
        End Set
    End Property

    Public Property VchTypeAbbr() As String Implements IParamLedgerMonthlySummary.VchTypeAbbr
        Get
            Return Me.mVchTypeAbbr
        End Get
        Set(ByVal Value As String)
            Me.mVchTypeAbbr = Value
        End Set
    End Property
    Public Property VchTypeName() As String Implements IParamLedgerMonthlySummary.VchTypeName
        Get
            Return Me.mVchTypeName
        End Get
        Set(ByVal Value As String)
            Me.mVchTypeName = Value
        End Set
    End Property

    Public Property VchTypeID() As Integer Implements IParamLedgerMonthlySummary.VchTypeID
        Get
            Return Me.mVchTypeID
        End Get
        Set(ByVal Value As Integer)
            Me.mVchTypeID = Value
        End Set
    End Property

    Public Property AutoRepeat() As Integer Implements IParamLedgerMonthlySummary.AutoRepeat
        Get
            Return Me.mAutoRepeat
        End Get
        Set(ByVal Value As Integer)
            Me.mAutoRepeat = Value
        End Set
    End Property
    Public Property ColumnID() As String Implements IParamLedgerMonthlySummary.ColumnID
        Get
            Return Me.mColumnID
        End Get
        Set(ByVal Value As String)
            Me.mColumnID = Value
        End Set
    End Property
    Public Property TotalColumnID() As Boolean Implements IParamLedgerMonthlySummary.TotalColumnID
        Get
            Return Me.mTotalColumnID
        End Get
        Set(ByVal Value As Boolean)
            Me.mTotalColumnID = Value
        End Set
    End Property
    Public Property WindowID() As String Implements IParamLedgerMonthlySummary.WindowID
        Get
            Return Me.mWindowID
        End Get
        Set(ByVal Value As String)
            Me.mWindowID = Value
        End Set
    End Property

#End Region

#End Region

#Region " Reset "
    ''' <summary>
    ''' Returns the private fields to their defaults. It does not touch the auto-properties declared
    ''' below (LedgerName, Periodicity, the chk* switches, LayoutArguments) or the GetData field.
    ''' </summary>
    Public Overrides Sub Reset()
        Me.mPeriod = Nothing
        Me.mLedgerID = 0
        Me.mGroupID = 0
        Me.mFromNegativeStock = False
        Me.mFromGroupSummary = False
        Me.mFromBalanceSheet = False
        Me.mShowAverage = False
        Me.mShowPercent = False
        Me.mShowClosingBal = False
        Me.mShowNettTrans = False
        Me.mShowHighLowBal = False
        ' Abbreviation and name get the same text, so either one shows it until a specific voucher
        ' type is chosen.
        Me.mVchTypeAbbr = "All Voucher Types"
        Me.mVchTypeName = "All Voucher Types"
        Me.mVchTypeID = -1
        Me.mAutoRepeat = 1
        Me.mColumnID = ""
        Me.mTotalColumnID = False

    End Sub

#End Region

    ''' <summary>
    ''' The chk* switches are separate from the Show* properties of the same meaning. The drill-down
    ''' constructor fills only the chk* ones, so ShowPercent and the other Show* properties stay
    ''' False on that path.
    ''' </summary>
    Public Property LedgerName As String
    ''' <summary>
    ''' Neither constructor nor Reset sets this property.
    ''' </summary>
    Public Property Periodicity As Periodicity
    Public Property chkAverage As Boolean
    Public Property chkCloseBal As Boolean
    Public Property chkHighLow As Boolean
    Public Property chkNettTrans As Boolean
    Public Property chkPercent As Boolean

    ''' <summary>
    ''' An explicit parameterless constructor is required here. Once the class declares a
    ''' constructor with parameters, VB no longer supplies a default one, and SetParam's `New
    ''' ParamLedgerMonthlySummary With {...}` needs it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Options for one ledger's monthly summary opened from another report (drill-down). Kept:
    ''' the ledger, the period (StartDate/EndDate), the percent, closing, high/low and nett
    ''' switches and getData, the function that builds the data. The other arguments name the
    ''' way the calling report lays out ledgers (root group, date option, cost centres, headings,
    ''' consolidation, parent type, decimals) and are kept as given in LayoutArguments.
    ''' Guess from frmLedgersOfFBTcategory, the only caller.
    ''' </summary>
    Public Sub New(ByVal ledgerName As String, ByVal rootGroup As RootPrimaryNames, ByVal fromGroupSummary As Boolean, ByVal title As String, ByVal ledgerID As Integer, ByVal dateOption As DateOption, ByVal fromDate As Date, ByVal toDate As Date, ByVal dateRangeFormat As DateRangeFormat, ByVal showPercent As Boolean, ByVal costType As CostType, ByVal costCentreID As Integer, ByVal showClosingBal As Boolean, ByVal showNettTrans As Boolean, ByVal columnHeader As ColumnHeader, ByVal groupID As Integer, ByVal showHighLowBal As Boolean, ByVal consolidation As ConsolidationState, ByVal showAverage As Boolean, ByVal parentType As LedgerParentType, ByVal getData As Func(Of Object), ByVal decimals As num_Decimals)
        MyBase.New()
        Me.LedgerName = ledgerName
        ' Title, StartDate and EndDate come from ReportOptionsBase.
        Me.Title = title
        Me.LedgerID = ledgerID
        Me.GroupID = groupID
        ' This one goes to the property that Reset clears. The five display switches below go to
        ' the chk* auto-properties instead.
        Me.FromGroupSummary = fromGroupSummary
        Me.StartDate = fromDate
        Me.EndDate = toDate
        ' The Show* counterparts (ShowPercent, ShowClosingBal, ShowNettTrans, ShowHighLowBal,
        ' ShowAverage) keep their default of False.
        Me.chkPercent = showPercent
        Me.chkCloseBal = showClosingBal
        Me.chkNettTrans = showNettTrans
        Me.chkHighLow = showHighLowBal
        Me.chkAverage = showAverage
        ' GetData is marked NonSerialized, so a copy made by binary serialization comes back with
        ' it set to Nothing.
        Me.GetData = getData
        ' Readers must index this array by position. Index 0 is rootGroup, then dateOption,
        ' dateRangeFormat, costType, costCentreID (4), columnHeader, consolidation, parentType,
        ' and decimals (8). Inserting a value shifts every later index.
        Me.LayoutArguments = New Object() {rootGroup, dateOption, dateRangeFormat, costType, costCentreID, columnHeader, consolidation, parentType, decimals}
    End Sub

    ''' <summary>Builds the report's data (handed in by a drill-down).</summary>
    <NonSerialized()> Public GetData As Func(Of Object)
    ''' <summary>The calling report's layout arguments, as given to the drill-down constructor.</summary>
    Public Property LayoutArguments As Object()
End Class
