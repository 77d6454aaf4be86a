''' <summary>
''' Routing master entity tied to a stock item, with its steps reached as an IRoutingDetailView
''' through RoutingDetail and new steps made by CreateRoutingDetail. Like the other master entities,
''' it is built around a RoutingView handed to BaseMasterEntity, and View and GetView both return
''' that view.
''' </summary>
<Serializable()> _
Public Class Routing
    Inherits BaseMasterEntity
    Implements IRouting

#Region "Constructor"
    ''' <summary>
    ''' Each view-taking constructor hands the view to the base constructor, and the parameterless
    ''' one passes Nothing.
    ''' </summary>
    Public Sub New(ByVal _view As RoutingView, ByVal row As System.Data.DataRow)
        MyBase.New(_view)
    End Sub
    Public Sub New(ByVal _view As RoutingView)
        MyBase.New(_view)
    End Sub
    Public Sub New()
        MyBase.New(Nothing)

    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Overloads the base View with the routing-specific interface type, returning the same m_view
    ''' that GetView exposes as IBaseView.
    ''' </summary>
    Public Overloads ReadOnly Property View() As IRoutingView Implements IRouting.View
        Get
            Return Me.m_view
        End Get
    End Property

    Public Property Name As String Implements IRouting.Name
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property
    Public Property StockItem() As IStockItem Implements IRouting.StockItem
        Get

        End Get
        Set(ByVal Value As IStockItem)

        End Set
    End Property
    Public ReadOnly Property RemoteID() As String Implements IRouting.RemoteID
        Get

        End Get
    End Property
    Private Property AlterID() As Integer
        Get
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

#End Region

#Region "Methods"

    Public Function CreateRoutingDetail() As IRoutingDetail Implements IRouting.CreateRoutingDetail

    End Function

    Public ReadOnly Property RoutingDetail() As IRoutingDetailView Implements IRouting.RoutingDetail
        Get

        End Get
    End Property

    Public Overrides Sub Delete()
    End Sub
    Public Overrides Function IsValid() As Boolean
    End Function
    Public Overrides Sub Save()
    End Sub
    Public Sub SaveAs(ByVal newName As String) Implements IRouting.SaveAs
    End Sub
    Private Sub HasPermissionToSave()
    End Sub
    Private Sub HasPermissionToDelete()
    End Sub
    Public Overrides Function GetXML() As String
    End Function
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean
    End Function

    Private Function InternalIsValid() As Boolean
    End Function
    Private Function InternalSave() As Boolean
    End Function
    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

#End Region

End Class
