''' <summary>
''' The standard rates of a stock item: its row of belmeVelMst_Stock (ItemCode the item), whose PurchaseRate (standard
''' cost) and SellingRate (standard selling price) the vouchers' ItemPrice.GetStandardRate reads.
''' </summary>
<Serializable()> _
Public Class ItemStandardRate
    Inherits BaseChildEntity
    Implements IItemStandardRate

    Public Sub New(ByVal _view As ItemStandardRateView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public ReadOnly Property View() As IItemStandardRateView Implements IItemStandardRate.View
        Get
            Return TryCast(m_view, IItemStandardRateView)
        End Get
    End Property

    ''' <summary>The standard selling price.</summary>
    Public ReadOnly Property Rate() As Decimal Implements IItemStandardRate.Rate
        Get
            Return SellingRate
        End Get
    End Property

    Public Property SellingRate() As Decimal
        Get
            Return CDec(GetColumnValue("SellingRate", 0D))
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue("SellingRate", value)
        End Set
    End Property

    Public Property PurchaseRate() As Decimal
        Get
            Return CDec(GetColumnValue("PurchaseRate", 0D))
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue("PurchaseRate", value)
        End Set
    End Property

    ''' <summary>Writes the row under its item (parentId).</summary>
    Public Overrides Sub Save(ByVal parentId As Integer)
        If Row.RowState <> DataRowState.Deleted Then Me("ItemCode") = parentId
        m_view.UpdateBaseView(Me)
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return True
    End Function
End Class

''' <summary>The standard rates row of a stock item (belmeVelMst_Stock, keyed by the item).</summary>
<Serializable()> _
Public Class ItemStandardRateView
    Inherits BaseChildView
    Implements IItemStandardRateView

    Public Sub New(ByVal owner As StockItem)
        MyBase.New(owner, "belmeVelMst_Stock", "")
    End Sub

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "ItemCode"
        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New ItemStandardRate(Me, row)
    End Function

    ''' <summary>The item's standard rates: its row, or a new one.</summary>
    Public Function Rates() As ItemStandardRate
        Dim rows() As DataRow = DataTable.Select()
        If rows.Length > 0 Then Return CType(GetEntity(rows(0)), ItemStandardRate)
        Dim rate As New ItemStandardRate(Me, CreateRow())
        AddRow(rate.Row)
        Return rate
    End Function
End Class
