' Represents one stock item line of a price list as a child entity, and it owns its own item price
' detail rows. It follows the same child-entity pattern as ItemPriceDetail: View returns the base
' view, and Save(parentId) passes the parent's key to InternalSave. New detail rows come from
' CreateItemPriceDetailsRow and are reached through the ItemPriceDetail view, whose constructors
' take a PriceListItem as owner.
Imports BELMEVEL.Interfaces

<Serializable()> _
Public Class PriceListItem
    Inherits BaseChildEntity
    Implements IPriceListItem

#Region " Constructors "

    Public Sub New(ByVal _view As PriceListItemView, ByVal row As DataRow)

        MyBase.New(CType(_view, BaseView))

    End Sub
    ''' <summary>
    ''' Accepts an ItemPriceDetailView and casts it to BaseView for the base constructor.
    ''' </summary>
    Public Sub New(ByVal _view As ItemPriceDetailView)

        MyBase.New(CType(_view, BaseView))

    End Sub
    Public Sub New()

        MyBase.New(Nothing)

    End Sub

#End Region

#Region " Public Properties "

    Public ReadOnly Property View() As IPriceListItemView Implements IPriceListItem.View
        Get
            Return MyBase.BaseView

        End Get
    End Property

    Public Property StockItem() As IStockItem Implements IPriceListItem.StockItem
        Get

        End Get
        Set(ByVal Value As IStockItem)

        End Set
    End Property

#End Region

#Region " Public Methods "

    Public Overrides Function IsValid() As Boolean Implements IPriceListItem.IsValid

        Return InternalIsValid()

    End Function

    Public Overrides Sub Save(ByVal parentId As Integer)

        ' parentId is the owning parent's key, and it arrives in InternalSave as OwnerID.
        InternalSave(parentId)

    End Sub

    Public Overrides Function GetXML() As String

    End Function

#End Region

#Region " Private Methods "

    Protected Overrides Function GetView() As IBaseView



    End Function

    Private Function InternalIsValid() As Boolean


    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean


    End Function

    Private Function HasPermissionToSave() As Boolean


    End Function

    Private Sub HasPermissionToDelete()


    End Sub

#End Region

#Region "Child object factories"


    Public Function CreateItemPriceDetailsRow() As IItemPriceDetail Implements  IPriceListItem.CreateItemPriceDetailsRow

    End Function

    Public ReadOnly Property ItemPriceDetail() As IItemPriceDetailView Implements IPriceListItem.ItemPriceDetail
        Get

        End Get
    End Property

#End Region

End Class
