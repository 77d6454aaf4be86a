''' <summary>The database stand-in (StandIn) the setup assistant's tests share.</summary>
Public Class StandInServer
    Inherits StandIn
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of StandInServer)
End Class
