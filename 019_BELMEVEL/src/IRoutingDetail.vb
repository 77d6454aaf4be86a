''' <summary>
''' A routing row tied to one ISequence, owning godown, item and quantity rows made by
''' CreateRoutingSequenceDetail.
''' </summary>
Public Interface IRoutingDetail
    Inherits IBaseChildEntity
    Property Sequence() As ISequence


#Region "Properties"
    ReadOnly Property View() As IRoutingDetailView

#End Region

#Region "Create"

    Function CreateRoutingSequenceDetail() As IRoutingSequenceDetail
    ReadOnly Property RoutingSequenceDetail() As IRoutingSequenceDetailView

#End Region

End Interface
