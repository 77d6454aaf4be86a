''' <summary>
''' Serializable covers every private field, so renaming or retyping a field breaks reading
''' instances stored with a field-based serializer such as BinaryFormatter.
''' </summary>
<Serializable()> _
Public Class ParamItemMovementAnalysis
    Inherits ReportOptionsBase
    Implements IParamItemMovementAnalysis

    ''' <summary>
    ''' The strings stay Nothing, the ID stays 0 and every Show flag stays False until set.
    ''' </summary>
    Private mStockItemName As String
    ''' <summary>
    ''' Holds the ID exactly as set, with no range check; it is stored apart from StockItemName, and
    ''' nothing here keeps the two matching, so setting one leaves the other unchanged.
    ''' </summary>
    Private mStockItemID As Integer
    ''' <summary>
    ''' The string is kept as given, without parsing or validation, so any format it must follow is
    ''' up to whatever code reads it.
    ''' </summary>
    Private mNewColStkIDs As String
    ''' <summary>
    ''' Each Show flag is independent: no setter checks or changes another flag, so any mix of True
    ''' and False, including all False, can be stored.
    ''' </summary>
    Private mShowSupplier As Boolean
    Private mShowTransInward As Boolean
    Private mShowBuyer As Boolean
    Private mShowTransOutward As Boolean
    Private mShowQty As Boolean
    Private mShowRate As Boolean
    Private mShowValue As Boolean

    ''' <summary>
    ''' frmItemMovementAnalysis.SetParam casts its options to this type, so passing it a
    ''' ParamItemMonthlySummary throws.
    ''' </summary>
    Property StockItemName() As String Implements IParamItemMovementAnalysis.StockItemName
        Get
            Return mStockItemName
        End Get
        Set(ByVal Value As String)
            mStockItemName = Value
        End Set
    End Property
    ''' <summary>
    ''' Every property here passes straight through to its field, with no validation or change
    ''' notification, so a value read back is always the last value written.
    ''' </summary>
    Property StockItemID() As Integer Implements IParamItemMovementAnalysis.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property
    Property NewColStkIDs() As String Implements IParamItemMovementAnalysis.NewColStkIDs
        Get
            Return mNewColStkIDs
        End Get
        Set(ByVal Value As String)
            mNewColStkIDs = Value
        End Set
    End Property
    Property ShowSupplier() As Boolean Implements IParamItemMovementAnalysis.ShowSupplier
        Get
            Return mShowSupplier
        End Get
        Set(ByVal Value As Boolean)
            mShowSupplier = Value
        End Set
    End Property
    Property ShowTransInward() As Boolean Implements IParamItemMovementAnalysis.ShowTransInward
        Get
            Return mShowTransInward
        End Get
        Set(ByVal Value As Boolean)
            mShowTransInward = Value
        End Set
    End Property
    Property ShowBuyer() As Boolean Implements IParamItemMovementAnalysis.ShowBuyer
        Get
            Return mShowBuyer
        End Get
        Set(ByVal Value As Boolean)
            mShowBuyer = Value
        End Set
    End Property
    Property ShowTransOutward() As Boolean Implements IParamItemMovementAnalysis.ShowTransOutward
        Get
            Return mShowTransOutward
        End Get
        Set(ByVal Value As Boolean)
            mShowTransOutward = Value
        End Set
    End Property
    Property ShowQty() As Boolean Implements IParamItemMovementAnalysis.ShowQty
        Get
            Return mShowQty
        End Get
        Set(ByVal Value As Boolean)
            mShowQty = Value
        End Set
    End Property
    Property ShowRate() As Boolean Implements IParamItemMovementAnalysis.ShowRate
        Get
            Return mShowRate
        End Get
        Set(ByVal Value As Boolean)
            mShowRate = Value
        End Set
    End Property
    Property ShowValue() As Boolean Implements IParamItemMovementAnalysis.ShowValue
        Get
            Return mShowValue
        End Get
        Set(ByVal Value As Boolean)
            mShowValue = Value
        End Set
    End Property

    ''' <summary>
    ''' The constructor sets no field of its own, so a new instance starts with the defaults
    ''' described above the fields.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs first, so ReportOptionsBase sets up its own state before this
        ' class's fields are used.
        MyBase.New()

    End Sub

    ''' <summary>
    ''' The override neither calls MyBase.Reset nor assigns any field, so after Reset every property
    ''' still returns its earlier value, and the base class's state is not reset through this call.
    ''' </summary>
    Public Overrides Sub Reset()

    End Sub

End Class
