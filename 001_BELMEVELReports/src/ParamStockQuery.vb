''' <summary>
''' Holds the options of the stock query report: the stock item to query, given by ID and name,
''' whether to list the other items of its group, whether to show remarks, and further option
''' values. The class is serializable, so the whole set of options can be stored and restored.
''' frmStockQueryReport reads ShowRemarks and IsRelatedItemsOfSameGroup, and it writes the queried
''' item's name back into cboStockItem.
''' </summary>
<Serializable()> Public Class ParamStockQuery
	Inherits ReportOptionsBase
	Implements IParamStockQuery
	Private mStockItemID As Integer
	Private mStockItemName As String
	Private mIsRelatedItemsOfSameGroup As Boolean
	Private mShowRemarks As Boolean

	Public Property StockItemID() As Integer Implements IParamStockQuery.StockItemID
		Get
			Return mStockItemID
		End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

	Public Property StockItemName() As String Implements IParamStockQuery.StockItemName
		Get
			Return mStockItemName
		End Get
        Set(ByVal Value As String)
            mStockItemName = Value
        End Set
    End Property

	Public Property IsRelatedItemsOfSameGroup() As Boolean Implements IParamStockQuery.IsRelatedItemsOfSameGroup
		Get
			Return mIsRelatedItemsOfSameGroup
		End Get
        Set(ByVal Value As Boolean)
            mIsRelatedItemsOfSameGroup = Value
        End Set
	End Property

	Public Property ShowRemarks() As Boolean Implements IParamStockQuery.ShowRemarks
		Get
			Return mShowRemarks
		End Get
        Set(ByVal Value As Boolean)
            mShowRemarks = Value
        End Set
	End Property

	''' <summary>
	''' The new instance has StockItemID 0, StockItemName Nothing and every flag False. SetParam("")
	''' in the stock query form hands over an instance like this.
	''' </summary>
	Public Sub New()
	End Sub

	Public Overrides Sub Reset()
	End Sub
    ''' <summary>
    ''' The stock query form reads IsRelatedItemsOfSameGroup and ShowRemarks, not this property or
    ''' the two below it.
    ''' </summary>
    Public Property IsShowAliasesOfStockItem As Boolean
    Public Property IsShowItemOfSameGroup As Boolean
    Public Property IsShowRemarks As Boolean
    Public Property cboAppName As String
    Public Property cboStkItemName As Object
    ''' <summary>
    ''' UpdateReport in the stock query form overwrites this with the queried item's name after each
    ''' successful query.
    ''' </summary>
    Public Property cboStockItem As String
    Public Property chartSetting As Integer
    Public Property dateRangeSetting As Integer
    Public Property gtextFont As Integer
End Class
