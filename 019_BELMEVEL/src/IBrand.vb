''' <summary>
''' Master record for a brand, with a name, a description, a read-only remote ID and SaveAs under a
''' new name.
''' </summary>
Public Interface IBrand
    Inherits IBaseMasterEntity

    Property Name() As String
    Property Description() As String
    ReadOnly Property RemoteID() As String
    ReadOnly Property View() As IBrandView
    Overloads Sub SaveAs(ByVal newName As String)

End Interface
