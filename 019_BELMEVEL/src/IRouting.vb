''' <summary>
''' A named routing for one stock item. Its IRoutingDetail rows each point at a sequence and hold
''' their own sequence rows, and new rows come from CreateRoutingDetail.
''' </summary>
Public Interface IRouting
    Inherits IBaseMasterEntity

#Region "Properties"
    Property Name() As String
    Property StockItem() As IStockItem

#End Region

    ReadOnly Property RemoteID() As String

#Region "Views"
    ReadOnly Property View() As IRoutingView
    Sub SaveAs(ByVal newName As String)

#End Region

#Region "CreateRow"

    Function CreateRoutingDetail() As IRoutingDetail
    ReadOnly Property RoutingDetail() As IRoutingDetailView

#End Region

End Interface

Public Interface IRoutingView
    Inherits IBaseMasterView

    Function CreateRouting() As IRouting
End Interface
