' Gathers the choices for a stock summary report into one serializable options object. It records
' which figures to show (quantity, rate, value, opening, inward, outward, closing, consumption and
' related columns), which parent, godown and cost centre to use, the keywords, and the valuation
' method and unit for calculation. Each IParamStockSummary property reads and writes its own
' private field directly, with no checks and no effect on any other field. A new instance starts
' from the base class defaults. When it is built with the name of an existing file, it is then
' handed to ReportOptions.DeSerialize to be filled from that file. The auto-properties after the
' interface members add further report settings, most of them ReportSetting objects created along
' with each instance.
Option Explicit On
Option Strict On
Imports BELMEVEL.StockValuation

''' <summary>
''' Marked serializable so that serializers which honour this attribute can write out and read back
''' the whole options object, fields and auto-property backing fields alike; any value stored in the
''' Object-typed properties then has to be serializable too.
''' </summary>
<Serializable()> _
Public Class ParamStockSummary : Inherits ReportOptionsBase : Implements IParamStockSummary
#Region "Instance Variables"
    ''' <summary>
    ''' Display switches backing the Show properties of the same names; each starts False until it
    ''' is set or filled from a saved file.
    ''' </summary>
    Private mShowQty As Boolean
    Private mShowRate As Boolean
    Private mShowValue As Boolean
    Private mShowOpeningBalance As Boolean
    Private mShowGoodsIn As Boolean
    Private mShowGoodsOut As Boolean
    Private mShowClosingBalance As Boolean
    Private mShowAltUnits As Boolean
    Private mShowTailUnits As Boolean
    Private mShowConsumption As Boolean
    Private mShowExpAllLevInDetFormat As Boolean
    Private mShowDetailed As Boolean
    ''' <summary>
    ''' ParentID, GodownID and CostCentreID start at 0 and are passed through unchanged by their
    ''' properties.
    ''' </summary>
    Private mParentID As Integer
    ''' <summary>
    ''' Stored as a plain Integer; the UnitForCalculation property casts it to and from
    ''' StockValuation.UnitForCalculation, so until set it reads as the enum value numbered 0.
    ''' </summary>
    Private mUnitForCalculation As Integer
    Private mGodownID As Integer
    Private mShowAllItems As Boolean
    Private mWindowID As String
    ''' <summary>
    ''' Starts as the eValuationMethod value numbered 0 until it is set.
    ''' </summary>
    Private mValuationType As StockValuation.eValuationMethod

    ''' <summary>
    ''' AutoRepeat and ColumnID are stored and returned exactly as given; ColumnID and WindowID
    ''' start as Nothing.
    ''' </summary>
    Private mAutoRepeat As Integer
    Private mColumnID As String
    ''' <summary>
    ''' Holds a Boolean flag, not an identifier value, and starts False.
    ''' </summary>
    Private mTotalColumnID As Boolean
    Private mShowTotalColumn As Boolean
    Private mShowConsumed As Boolean
    Private mShowOtherTransfers As Boolean

    Private mCostCentreID As Integer
    ''' <summary>
    ''' Starts as Nothing; no list is created here, so readers of Keywords must allow for Nothing
    ''' unless it has been set or loaded.
    ''' </summary>
    Private mKeywords As List(Of String)
    Private mProjectID As Integer


#End Region

#Region " Properties"
    Public Property ProjectID() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public Property Keywords() As List(Of String) Implements IParamStockSummary.Keywords
        Get
            ' Hands back the stored list object itself, so a caller that adds or removes keywords
            ' changes these options directly.
            Return mKeywords
        End Get
        Set(ByVal Value As List(Of String))
            mKeywords = Value
        End Set
    End Property
    Public Property ShowQty() As Boolean Implements IParamStockSummary.ShowQty
        Get
            Return mShowQty
        End Get
        Set(ByVal Value As Boolean)
            mShowQty = Value
        End Set
    End Property

    Public Property ShowRate() As Boolean Implements IParamStockSummary.ShowRate
        Get
            Return mShowRate
        End Get
        Set(ByVal Value As Boolean)
            mShowRate = Value
        End Set
    End Property

    Public Property ShowValue() As Boolean Implements IParamStockSummary.ShowValue
        Get
            Return mShowValue
        End Get
        Set(ByVal Value As Boolean)
            mShowValue = Value
        End Set
    End Property

    Public Property ShowOpeningBalance() As Boolean Implements IParamStockSummary.ShowOpeningBalance
        Get
            Return mShowOpeningBalance
        End Get
        Set(ByVal Value As Boolean)
            mShowOpeningBalance = Value
        End Set
    End Property

    Public Property ShowGoodsIn() As Boolean Implements IParamStockSummary.ShowGoodsIn
        Get
            Return mShowGoodsIn
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsIn = Value
        End Set
    End Property

    Public Property ShowGoodsOut() As Boolean Implements IParamStockSummary.ShowGoodsOut
        Get
            Return mShowGoodsOut
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsOut = Value
        End Set
    End Property

    Public Property ShowClosingBalance() As Boolean Implements IParamStockSummary.ShowClosingBalance
        Get
            Return mShowClosingBalance
        End Get
        Set(ByVal Value As Boolean)
            mShowClosingBalance = Value
        End Set
    End Property

    Public Property ShowAltUnits() As Boolean Implements IParamStockSummary.ShowAltUnits
        Get
            Return mShowAltUnits
        End Get
        Set(ByVal Value As Boolean)
            mShowAltUnits = Value
        End Set
    End Property

    Public Property ShowTailUnits() As Boolean Implements IParamStockSummary.ShowTailUnits
        Get
            Return mShowTailUnits
        End Get
        Set(ByVal Value As Boolean)
            mShowTailUnits = Value
        End Set
    End Property

    Public Property ShowConsumption() As Boolean Implements IParamStockSummary.ShowConsumption
        Get
            Return mShowConsumption
        End Get
        Set(ByVal Value As Boolean)
            mShowConsumption = Value
        End Set
    End Property

    Public Property ShowExpAllLevInDetFormat() As Boolean Implements IParamStockSummary.ShowExpAllLevInDetFormat
        Get
            Return mShowExpAllLevInDetFormat
        End Get
        Set(ByVal Value As Boolean)
            mShowExpAllLevInDetFormat = Value
        End Set
    End Property

    Public Property ShowDetailed() As Boolean Implements IParamStockSummary.ShowDetailed
        Get
            Return mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            mShowDetailed = Value
        End Set
    End Property

    Public Property ParentID() As Integer Implements IParamStockSummary.ParentID
        Get
            Return mParentID
        End Get
        Set(ByVal Value As Integer)
            mParentID = Value
        End Set
    End Property

    Public Property GodownID() As Integer Implements IParamStockSummary.GodownID
        Get
            Return mGodownID
        End Get
        Set(ByVal Value As Integer)
            mGodownID = Value
        End Set
    End Property

    Public Property ShowAllItems() As Boolean Implements IParamStockSummary.ShowAllItems
        Get
            Return mShowAllItems
        End Get
        Set(ByVal Value As Boolean)
            mShowAllItems = Value
        End Set
    End Property

    Public Property WindowID() As String Implements IParamStockSummary.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

    Public Property ValuationType() As StockValuation.eValuationMethod Implements IParamStockSummary.ValuationType
        Get
            Return mValuationType
        End Get
        Set(ByVal Value As StockValuation.eValuationMethod)
            mValuationType = Value
        End Set
    End Property

    Public Property AutoRepeat() As Integer Implements IParamStockSummary.AutoRepeat
        Get
            Return mAutoRepeat
        End Get
        Set(ByVal Value As Integer)
            mAutoRepeat = Value
        End Set
    End Property

    Public Property ColumnID() As String Implements IParamStockSummary.ColumnID
        Get
            Return mColumnID
        End Get
        Set(ByVal Value As String)
            mColumnID = Value
        End Set
    End Property

    Public Property TotalColumnID() As Boolean Implements IParamStockSummary.TotalColumnID
        Get
            Return mTotalColumnID
        End Get
        Set(ByVal Value As Boolean)
            mTotalColumnID = Value
        End Set
    End Property

    Public Property ShowTotalColumn() As Boolean Implements IParamStockSummary.ShowTotalColumn
        Get
            Return mShowTotalColumn
        End Get
        Set(ByVal Value As Boolean)
            mShowTotalColumn = Value
        End Set
    End Property
    Public Property ShowConsumed() As Boolean Implements IParamStockSummary.ShowConsumed
        Get
            Return mShowConsumed
        End Get
        Set(ByVal Value As Boolean)
            mShowConsumed = Value
        End Set
    End Property
    Public Property ShowOtherTransfers() As Boolean Implements IParamStockSummary.ShowOtherTransfers
        Get
            Return mShowOtherTransfers
        End Get
        Set(ByVal Value As Boolean)
            mShowOtherTransfers = Value
        End Set
    End Property
    Public Property CostCentreID() As Integer Implements IParamStockSummary.CostCentreID
        Get
            Return mCostCentreID
        End Get
        Set(ByVal Value As Integer)
            mCostCentreID = Value
        End Set
    End Property
    Public Property UnitForCalculation() As StockValuation.UnitForCalculation Implements IParamStockSummary.UnitForCalculation
        Get
            ' CType converts whatever integer the field holds into the enum type, whether or not
            ' that number names a member; nothing here checks it.
            Return CType(mUnitForCalculation, StockValuation.UnitForCalculation)
        End Get
        Set(ByVal Value As StockValuation.UnitForCalculation)
            mUnitForCalculation = CInt(Value)
        End Set
    End Property

#End Region

#Region "Functions Implemented"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>The options saved in fileName; the defaults when no name is given or the file is not there.</summary>
    Public Sub New(ByVal fileName As String)
        MyBase.New()
        ' AndAlso stops before File.Exists when the name is Nothing or empty, and File.Exists
        ' itself gives False for a missing or invalid path, so only an existing file reaches
        ' ReportOptions.DeSerialize, which receives this instance after MyBase.New has run.
        If Not String.IsNullOrEmpty(fileName) AndAlso IO.File.Exists(fileName) Then ReportOptions.DeSerialize(Me, fileName)
    End Sub

    Public Overrides Sub Reset()
    End Sub

#End Region

    Public AppStkItemName As StoreSingleValue
    Public Property AppearanceOfStockItemNames As Object
    ''' <summary>
    ''' Each ReportSetting is a new object per instance. DetClosingStock, DetGoodInwards,
    ''' DetGoodOutwards, DetOpeningStock, DetQty and DetValue are built with True; every other
    ''' ReportSetting property here uses the parameterless constructor.
    ''' </summary>
    Public Property ConvertVoucherAlt As ReportSetting = New ReportSetting
    Public Property DetClosingStock As ReportSetting = New ReportSetting(True)
    Public Property DetDr_CrDetails As ReportSetting = New ReportSetting
    Public Property DetGoodInwards As ReportSetting = New ReportSetting(True)
    Public Property DetGoodOutwards As ReportSetting = New ReportSetting(True)
    Public Property DetOpeningStock As ReportSetting = New ReportSetting(True)
    Public Property DetQty As ReportSetting = New ReportSetting(True)
    Public Property DetRates As ReportSetting = New ReportSetting
    Public Property DetValue As ReportSetting = New ReportSetting(True)
    Public Property FIFO As ReportSetting = New ReportSetting
    ''' <summary>
    ''' Group is kept as text and starts as "0"; IsAllItems, IsExpand, IsShowQty and IsSolved start
    ''' False.
    ''' </summary>
    Public Property Group As String = "0"
    Public Property IsAllItems As Boolean
    Public Property IsExpand As Boolean
    Public Property IsShowQty As Boolean
    Public Property IsSolved As Boolean
    Public Property LIFOAvg As ReportSetting = New ReportSetting
    Public Property LastIFOPeriodic As ReportSetting = New ReportSetting
    Public Property ShowAsConsumption As ReportSetting = New ReportSetting
    Public Property ShowHighLowBalances As ReportSetting = New ReportSetting
    Public Property ShowInAltUnits As ReportSetting = New ReportSetting
    Public Property ShowSummaryDetails As ReportSetting = New ReportSetting
    Public Property ShowWtAvgDet As ReportSetting = New ReportSetting
    ''' <summary>
    ''' Source, StockGroupID, UOMVOUCHER, Unit and AppearanceOfStockItemNames are typed Object and
    ''' start as Nothing, so readers must cast them and allow for Nothing.
    ''' </summary>
    Public Property Source As Object
    Public Property StockGroupID As Object
    Public Property UOMVOUCHER As Object
    Public Property Unit As Object
End Class
