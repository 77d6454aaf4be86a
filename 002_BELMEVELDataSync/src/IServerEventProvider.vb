''' <summary>
''' Contract that lets a client event receiver register with a provider.
''' </summary>
Public Interface IServerEventProvider
    Sub Subscribe(ByVal iClientEventReceiver As IClientEventReceiver)
End Interface
