''' <summary>
''' A manufacturer master with a name, description, alias name and an Integer Code key. It can be
''' saved under a new name or deleted by key, and IManufacturerView creates new ones.
''' </summary>
Public Interface IManufacturer
    Inherits IBaseMasterEntity

    Property Name() As String

    Property Description() As String

    ReadOnly Property RemoteID() As String

#Region "Views"
    ReadOnly Property View() As IManufacturerView
    Sub SaveAs(ByVal newName As String)

#End Region

    ''' <summary>The record's key.</summary>
    ReadOnly Property Code() As Integer
    Property AliasName() As String
    ''' <summary>Deletes the record with this key.</summary>
    Sub DeleteByID(ByVal id As Integer)
End Interface

Public Interface IManufacturerView
    Inherits IBaseMasterView

    Function CreateManufacturer() As IManufacturer
End Interface
