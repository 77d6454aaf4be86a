''' <summary>
''' Three client synchronization scopes, stored as 0 to 2; the value 2 disables synchronization.
''' </summary>
Public Enum eClientSettings As Integer
    SynchronizeWithSpecifiedClients = 0
    SynchronizeWithAllClients = 1
    DisableSynchronization = 2
End Enum
