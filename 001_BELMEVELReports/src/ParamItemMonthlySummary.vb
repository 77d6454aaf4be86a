''' <summary>
''' Holds the choices for a monthly summary report on a stock item or stock group: which item,
''' group, godown, project, batch and period to cover, how stock is valued, and which columns and
''' units to show. Every property only stores and returns its backing field, with no checks, so any
''' value a caller sets is kept exactly as given. The class is marked serializable, so the private
''' fields are what gets saved or copied. All but three of the properties also satisfy
''' IParamItemMonthlySummary, so report code can read them through that interface.
''' </summary>
<Serializable()> _
Public Class ParamItemMonthlySummary
    Inherits ReportOptionsBase
    Implements IParamItemMonthlySummary

    ''' <summary>
    ''' Integer fields start at zero and String fields at Nothing until a caller sets them, so an
    ''' unset ID reads back as 0 and an unset name as Nothing.
    ''' </summary>
    Private mStockGroupID As Integer
    Private mStockItemID As Integer
    ''' <summary>
    ''' Kept as the enum's underlying Integer; the UnitForCalculation property casts it back to
    ''' BELMEVEL.StockValuation.UnitForCalculation on each read and stores the enum's number on each
    ''' write.
    ''' </summary>
    Private mUnitForCalculation As Integer
    Private mGodownID As Integer
    Private mStockItemName As String
    Private mPeriod As BELMEVEL.ENUM_PERIOD
    ''' <summary>
    ''' Backs the StockGroupMonthlySummary property; the property name and the field name are not
    ''' the same, so look for this field when tracing where the flag is stored.
    ''' </summary>
    Private mStockGroupMontlySummary As Boolean
    Private mShowGoodsIn As Boolean
    Private mShowGoodsOut As Boolean
    ''' <summary>
    ''' Boolean fields start False, and the constructor leaves them so, so every Show option is off
    ''' until a caller turns it on.
    ''' </summary>
    Private mShowClosingBalance As Boolean
    Private mShowVertical As Boolean
    Private mShowQty As Boolean
    Private mShowValue As Boolean
    Private mShowAltUnits As Boolean
    Private mShowTailUnits As Boolean
    Private mShowConsumption As Boolean
    ''' <summary>
    ''' Starts at the enum member whose value is zero until ValuationMethod is set.
    ''' </summary>
    Private mValuationMethod As BELMEVEL.StockValuation.eValuationMethod
    Private mShowAverageDetails As Boolean
    Private mIsHighestAndLowestBalance As Boolean
    Private mShowUnit2 As Boolean
    Private mShowUnit3 As Boolean
    Private mProjectID As Integer

    ''' <summary>
    ''' Backs Batch, which is the first property mapped to the interface; it stays Nothing unless a
    ''' caller sets it.
    ''' </summary>
    Private mBatch As String
    Property Batch() As String Implements IParamItemMonthlySummary.Batch
        Get
            Return mBatch
        End Get
        Set(ByVal value As String)
            mBatch = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectID, ShowUnit2 and ShowUnit3 are not mapped to IParamItemMonthlySummary, so code
    ''' holding only the interface cannot read them and must use the class type instead.
    ''' </summary>
    Property ProjectID() As Integer
        Get
            Return mProjectID
        End Get
        Set(ByVal value As Integer)
            mProjectID = value
        End Set
    End Property
    Property ShowUnit2() As Boolean
        Get
            Return mShowUnit2
        End Get
        Set(ByVal value As Boolean)
            mShowUnit2 = value
        End Set
    End Property
    Property ShowUnit3() As Boolean
        Get
            Return mShowUnit3
        End Get
        Set(ByVal value As Boolean)
            mShowUnit3 = value
        End Set
    End Property
    Property StockGroupID() As Integer Implements IParamItemMonthlySummary.StockGroupID
        Get
            Return mStockGroupID
        End Get
        Set(ByVal Value As Integer)
            mStockGroupID = Value
        End Set
    End Property
    Property StockItemID() As Integer Implements IParamItemMonthlySummary.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property
    Property GodownID() As Integer Implements IParamItemMonthlySummary.GodownID
        Get
            Return mGodownID
        End Get
        Set(ByVal Value As Integer)
            mGodownID = Value
        End Set
    End Property
    Property UnitForCalculation() As BELMEVEL.StockValuation.UnitForCalculation Implements IParamItemMonthlySummary.UnitForCalculation
        Get
            ' The cast only reinterprets the stored number as the enum; it does not check that the
            ' number names a member.
            Return CType(mUnitForCalculation, BELMEVEL.StockValuation.UnitForCalculation)
        End Get
        Set(ByVal Value As BELMEVEL.StockValuation.UnitForCalculation)
            mUnitForCalculation = Value
        End Set
    End Property
    Property StockItemName() As String Implements IParamItemMonthlySummary.StockItemName
        Get
            Return mStockItemName
        End Get
        Set(ByVal Value As String)
            mStockItemName = Value
        End Set
    End Property
    Property Period() As BELMEVEL.ENUM_PERIOD Implements IParamItemMonthlySummary.Period
        Get
            Return mPeriod
        End Get
        Set(ByVal Value As BELMEVEL.ENUM_PERIOD)
            mPeriod = Value
        End Set
    End Property
    Property StockGroupMonthlySummary() As Boolean Implements IParamItemMonthlySummary.StockGroupMonthlySummary
        Get
            Return mStockGroupMontlySummary
        End Get
        Set(ByVal Value As Boolean)
            mStockGroupMontlySummary = Value
        End Set
    End Property
    Property ShowGoodsIn() As Boolean Implements IParamItemMonthlySummary.ShowGoodsIn
        Get
            Return mShowGoodsIn
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsIn = Value
        End Set
    End Property
    Property ShowGoodsOut() As Boolean Implements IParamItemMonthlySummary.ShowGoodsOut
        Get
            Return mShowGoodsOut
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsOut = Value
        End Set
    End Property
    Property ShowClosingBalance() As Boolean Implements IParamItemMonthlySummary.ShowClosingBalance
        Get
            Return mShowClosingBalance
        End Get
        Set(ByVal Value As Boolean)
            mShowClosingBalance = Value
        End Set
    End Property
    Property ShowVertical() As Boolean Implements IParamItemMonthlySummary.ShowVertical
        Get
            Return mShowVertical
        End Get
        Set(ByVal Value As Boolean)
            mShowVertical = Value
        End Set
    End Property
    Property ShowQty() As Boolean Implements IParamItemMonthlySummary.ShowQty
        Get
            Return mShowQty
        End Get
        Set(ByVal Value As Boolean)
            mShowQty = Value
        End Set
    End Property
    Property ShowValue() As Boolean Implements IParamItemMonthlySummary.ShowValue
        Get
            Return mShowValue
        End Get
        Set(ByVal Value As Boolean)
            mShowValue = Value
        End Set
    End Property
    Property ShowAltUnits() As Boolean Implements IParamItemMonthlySummary.ShowAltUnits
        Get
            Return mShowAltUnits
        End Get
        Set(ByVal Value As Boolean)
            mShowAltUnits = Value
        End Set
    End Property
    Property ShowTailUnits() As Boolean Implements IParamItemMonthlySummary.ShowTailUnits
        Get
            Return mShowTailUnits
        End Get
        Set(ByVal Value As Boolean)
            mShowTailUnits = Value
        End Set
    End Property
    Property ShowConsumption() As Boolean Implements IParamItemMonthlySummary.ShowConsumption
        Get
            Return mShowConsumption
        End Get
        Set(ByVal Value As Boolean)
            mShowConsumption = Value
        End Set
    End Property
    Property ValuationMethod() As BELMEVEL.StockValuation.eValuationMethod Implements IParamItemMonthlySummary.ValuationMethod
        Get
            Return mValuationMethod
        End Get
        Set(ByVal Value As BELMEVEL.StockValuation.eValuationMethod)
            mValuationMethod = Value
        End Set
    End Property
    Property ShowAverageDetails() As Boolean Implements IParamItemMonthlySummary.ShowAverageDetails
        Get
            Return mShowAverageDetails
        End Get
        Set(ByVal Value As Boolean)
            mShowAverageDetails = Value
        End Set
    End Property
    Property IsHighestAndLowestBalance() As Boolean Implements IParamItemMonthlySummary.IsHighestAndLowestBalance
        Get
            ' Assigning to the property's own name sets its return value, so this getter returns
            ' the field just as a Return statement would.
            IsHighestAndLowestBalance = mIsHighestAndLowestBalance
        End Get
        Set(ByVal Value As Boolean)
            mIsHighestAndLowestBalance = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs only the base constructor, so every field keeps its language default until a caller
    ''' sets it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    Public Overrides Sub Reset()

    End Sub

End Class
