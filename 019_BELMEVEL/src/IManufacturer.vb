''' <summary>
''' Manufacturer master record with a name and description.
''' </summary>
Public Interface IManufacturer
    Inherits IBaseMasterEntity

    Property Name() As String

    Property Description() As String

    ReadOnly Property RemoteID() As String

#Region "Views"
    ''' <summary>
    ''' SaveAs takes only a new name; no other field is passed in.
    ''' </summary>
    ReadOnly Property View() As IManufacturerView
    Sub SaveAs(ByVal newName As String)

#End Region

End Interface

Public Interface IManufacturerView
    Inherits IBaseMasterView

    Function CreateManufacturer() As IManufacturer
End Interface
