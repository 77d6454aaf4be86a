' Models one price detail row under a price list item. ItemPriceDetailView is the child view that
' holds such rows for an owning PriceListItem. The entity exposes decimal StartingFrom, EndingAt,
' Rate and Discount values plus a UnitID. It saves through Save(parentId), which passes the
' owner's key down to InternalSave. Each view constructor that takes an owner hands it straight to
' the base child view.
Imports BELMEVEL.Interfaces

<Serializable()> _
Public Class ItemPriceDetail
    Inherits BaseChildEntity
    Implements IItemPriceDetail

#Region " Constructors "

    Public Sub New(ByVal _view As ItemPriceDetailView, ByVal row As DataRow)

        MyBase.New(_view)

    End Sub

    Public Sub New(ByVal _view As ItemPriceDetailView)

        MyBase.New(_view)

    End Sub

    Public Sub New()
        ' Builds a detail row with no view attached.
        MyBase.new(Nothing)
    End Sub

#End Region

#Region " Public Properties "

    Public ReadOnly Property View() As IItemPriceDetailView Implements IItemPriceDetail.View
        Get
            ' This is the same object that GetView returns, so base code and callers see one view.
            Return BaseView
        End Get
    End Property

    Property StartingFrom() As Decimal Implements IItemPriceDetail.StartingFrom
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set

    End Property

    Property EndingAt() As Decimal Implements IItemPriceDetail.EndingAt
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set

    End Property

    Property Rate() As Decimal Implements IItemPriceDetail.Rate
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set

    End Property

    Property Discount() As Decimal Implements IItemPriceDetail.Discount
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set

    End Property

    Property UnitID() As Integer Implements IItemPriceDetail.UnitID
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set

    End Property

#End Region

#Region " Public Methods "

    Public Overrides Function IsValid() As Boolean Implements IItemPriceDetail.IsValid

        Return InternalIsValid()

    End Function

    ''' <summary>
    ''' parentId is the owning item's key, and it reaches InternalSave as OwnerID.
    ''' </summary>
    Public Overrides Sub Save(ByVal parentId As Integer)

        InternalSave(parentId)


    End Sub

    Public Overrides Function GetXML() As String

    End Function

#End Region

#Region " Private Methods "

    Protected Overrides Function GetView() As IBaseView

        ' Returns the public View, so base-class lookups and the typed property always give the
        ' same view.
        Return View

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

#End Region

End Class

<Serializable()> _
Public Class ItemPriceDetailView
    Inherits BaseChildView
    Implements IItemPriceDetailView


#Region "Constructors"

    ''' <summary>
    ''' Both owner constructors hand the owning PriceListItem to the base child view, with Nothing
    ''' for the other two base arguments.
    ''' </summary>
    Public Sub New(ByVal owner As PriceListItem, ByVal bLoadAllData As Boolean)

        MyBase.New(owner, Nothing, Nothing)

    End Sub
    Public Sub New(ByVal owner As PriceListItem)

        MyBase.New(owner, Nothing, Nothing)

    End Sub

    Public Sub New()

        ' Builds a view with no owner, passing Nothing for all three base arguments.
        MyBase.New(Nothing, Nothing, Nothing)

    End Sub

#End Region

#Region " Public Methods "

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity

    End Function

#End Region

#Region " Protected Properties And Methods "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity


    End Function

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get

        End Get
    End Property

#End Region

#Region " Overrides "

    Protected Overrides Function GetViewQuery() As String


    End Function

#End Region

End Class
