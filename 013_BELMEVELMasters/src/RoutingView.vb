''' <summary>
''' The Routing records (Routing table, key RoutingID); hands out new Routing entities.
''' </summary>
<Serializable()> _
Public Class RoutingView
    Inherits BaseMasterView
    Implements IRoutingView

    ''' <summary>
    ''' bLoadAllData goes unchanged to BaseMasterView. Each constructor binds the view to the
    ''' Routing table keyed on RoutingID.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("Routing", "RoutingID", bLoadAllData)
    End Sub

    Public Sub New()
        MyBase.New("Routing", "RoutingID")
    End Sub

    ''' <summary>
    ''' sFilter is passed straight to the base constructor.
    ''' </summary>
    Public Sub New(ByVal sFilter As String)
        MyBase.New("Routing", "RoutingID", sFilter)
    End Sub

    Public Function CreateRouting() As IRouting Implements IRoutingView.CreateRouting
        Return New Routing(Me)
    End Function

    ''' <summary>
    ''' The base view calls this for each loaded row. CreateRouting instead builds a Routing from
    ''' the view alone.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New Routing(Me, row)
    End Function
End Class
