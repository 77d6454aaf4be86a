''' <summary>
''' A component of a stock item's bill of materials (frmBOM): the component item, the godown it is taken from and its
''' quantity for the item's base quantity (StockItemComponentList row).
''' </summary>
<Serializable()> _
Public Class StockItemComponentList
    Inherits BaseChildEntity
    Implements IStockItemComponentList

    Public Sub New(ByVal _view As StockItemComponentListView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public ReadOnly Property View() As IStockItemComponentListView Implements IStockItemComponentList.View
        Get
            ' TryCast yields Nothing rather than throwing if the held view lacks the interface.
            Return TryCast(m_view, IStockItemComponentListView)
        End Get
    End Property

    Public Property ActualQty() As Double Implements IStockItemComponentList.ActualQty
        Get
            Return CDbl(GetColumnValue("ActualQty", 0.0))
        End Get
        Set(ByVal Value As Double)
            SetColumnValue("ActualQty", Value)
        End Set
    End Property

    Public Property Items() As IStockItem Implements IStockItemComponentList.Items
        Get
            If GetColumnValue("ItemID") Is Nothing Then Return Nothing
            ' Each read builds a new StockItemView and looks the component item up by key again.
            Return CType(New StockItemView().GetByPrimaryKey(CInt(GetColumnValue("ItemID"))), IStockItem)
        End Get
        Set(ByVal Value As IStockItem)
            ' CObj keeps a Nothing item as Nothing; otherwise If would be typed Integer and store
            ' 0.
            SetColumnValue("ItemID", If(Value Is Nothing, Nothing, CObj(Value.PrimaryKey)))
        End Set
    End Property

    Public Property Godowns() As IGodown Implements IStockItemComponentList.Godowns
        Get
            If GetColumnValue("GodownID") Is Nothing Then Return Nothing
            ' Like Items, a fresh GodownView is queried on every read.
            Return CType(New GodownView().GetByPrimaryKey(CInt(GetColumnValue("GodownID"))), IGodown)
        End Get
        Set(ByVal Value As IGodown)
            ' CObj keeps a cleared godown as Nothing instead of key 0.
            SetColumnValue("GodownID", If(Value Is Nothing, Nothing, CObj(Value.PrimaryKey)))
        End Set
    End Property

    Public Function Contains(ByVal Include As Boolean) As Boolean Implements IStockItemComponentList.Contains
        Return False
    End Function

    ''' <summary>Writes the row under its item (parentId).</summary>
    Public Overrides Sub Save(ByVal parentId As Integer)
        ' Setting a column on a deleted DataRow throws, so the item key is assigned only on rows
        ' still present.
        If Row.RowState <> DataRowState.Deleted Then Me("StockItemID") = parentId
        m_view.UpdateBaseView(Me)
    End Sub

    Public Overrides Function IsValid() As Boolean
        ' Components are never rejected here.
        Return True
    End Function
End Class

''' <summary>The bill of materials of a stock item: its StockItemComponentList rows (StockItemID).</summary>
<Serializable()> _
Public Class StockItemComponentListView
    Inherits BaseChildView
    Implements IStockItemComponentListView

    Public Sub New(ByVal owner As StockItem)
        ' Rows come from the StockItemComponentList table, keyed by ID, owned by the given stock
        ' item.
        MyBase.New(owner, "StockItemComponentList", "ID")
    End Sub

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' The column Save writes the parent item's key into.
            Return "StockItemID"
        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Each row becomes a new component entity bound to this view.
        Return New StockItemComponentList(Me, row)
    End Function
End Class
