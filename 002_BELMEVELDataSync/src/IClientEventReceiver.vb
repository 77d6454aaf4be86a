''' <summary>
''' Allows a client to receive notification of an event from the EventProvider(Server)
''' </summary>
Public Interface IClientEventReceiver

    ''' <summary>
    ''' The message is passed ByRef, so the receiver may replace it and the caller sees the new
    ''' string.
    ''' </summary>
    Function ReceiveEvent(ByRef message As String) As Object

End Interface
