''' <summary>
''' Contract for an adaptor that exposes a read-only name, description and string ID.
''' </summary>
Public Interface IPluginAdaptor

#Region "Interface Methods& Properties"

    ReadOnly Property Name() As String

    ReadOnly Property Description() As String

    ReadOnly Property ID() As String

#End Region

End Interface
